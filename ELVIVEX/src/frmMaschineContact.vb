' Edits one T_Machine_Contact row chosen by intID, which the caller must set before the form
' loads. Loading fills the function list with the distinct stored values, selects this row's
' value, shows the linked address name on the contact button and caches Adre_ID in intAdreID.
' Choosing another address writes it at once, while saving writes only the function text.
Imports ELVIVEX.basDataAccess
Imports ELVIVEX.basGlobaleFunktionen

Public Class frmMaschineContact
    Public intID As Integer
    Public intAdreID As Integer
    Public intMachID As Integer

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        ' When SaveData returns False, the form stays open so the user can try again.
        If SaveData() = False Then Exit Sub
        Me.Close()
    End Sub
    Private Function SaveData() As Boolean
        Dim strSQL As String
        strSQL = "Update T_Machine_Contact set "
        ' Text is saved rather than SelectedValue, so a function typed in that is not yet in the
        ' list is stored too.
        strSQL = strSQL & "Funktion=" & TxtToDB(cboFunktion.Text) & " "
        strSQL = strSQL & "where ID= " & intID
        SaveData = ExecuteSQL(strSQL, 30)
    End Function

    Private Sub frmMaschineContact_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboFunktion.DataSource = GetDataSetC("Select distinct Funktion from T_Machine_Contact").Tables(0)
        cboFunktion.DisplayMember = "Funktion"
        cboFunktion.ValueMember = "Funktion"

        ' This runs after the data binding, so the value can match an entry in the bound list.
        cboFunktion.SelectedValue = MVS(GetWert("Select Funktion from T_Machine_Contact where ID=" & intID))


        btnContact.Text = MVS(GetWert("Select Vorname +' ' + Name  from T_Machine_Contact inner join T_Adresse on T_Adresse.ID=T_Machine_Contact.Adre_ID where T_Machine_Contact.ID=" & intID))
        intAdreID = GetWert("Select Adre_ID from T_Machine_Contact where ID=" & intID)

    End Sub

    Private Sub btnContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContact.Click
        Dim frmEmail As frmEmailSuchen
        frmEmail = New frmEmailSuchen
        If frmEmail.ShowDialog = DialogResult.OK Then

            ' The new address ID is taken from the first column of the search grid's current row
            ' and is saved whether or not Speichern is pressed later.
            ExecuteSQL("Update T_Machine_Contact set Adre_ID=" & IDToDB(frmEmail.grdKunde.Item(frmEmail.grdKunde.CurrentRowIndex, 0)) & " where ID= " & intID, 30)
            btnContact.Text = MVS(GetWert("Select Vorname +' ' + Name  from T_Machine_Contact inner join T_Adresse on T_Adresse.ID=T_Machine_Contact.Adre_ID where T_Machine_Contact.ID=" & intID))
            intAdreID = GetWert("Select Adre_ID from T_Machine_Contact where ID=" & intID)
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here once
        ' its grid has been read.
        frmEmail.Dispose()
    End Sub

    Private Sub btnToCust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToCust.Click
        Dim frmKu As frmKunde
        frmKu = New frmKunde
        frmKu.MdiParent = Me.MdiParent
        frmKu.intID = intAdreID
        frmKu.Show()
    End Sub
End Class
