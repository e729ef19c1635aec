''' <summary>
''' One note (T_Notiz) on an address (intAdreID) and, from a project, on that project (intProjID):
''' for whom, when it comes up again and whether it is done. intID 0 makes a new note from the
''' current user. After saving, the caller's note list (frmListe.FillNotiz) and every open reminder
''' list are reloaded.
''' </summary>
Public Class frmNotiz
    Public frmListe As Object
    Public intID, intAdreID, intProjID, intListeIndex As Integer

    Private Sub frmNotiz_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboUser.DataSource = GetDataSetC("Select T_User.ID,T_User.UserLong from T_User").Tables(0)
        cboUser.DisplayMember = "UserLong"
        cboUser.ValueMember = "ID"
        cboUser.SelectedValue = intGetUserID()
        txtDatum_d.Text = Format(Now, "d")
        txtWiedervorlage_d.Text = Format(Now, "d")
        If intID <> 0 Then
            FillForm("Select * from T_Notiz where ID = " & intID, Me)
        End If
    End Sub

    Private Sub txtWiedervorlage_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtWiedervorlage_d.Validating
        blnDate(txtWiedervorlage_d, e)
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        Dim strSQL As String
        If intID <> 0 Then
            strSQL = "Update T_Notiz set User_ID=?,Wiedervorlage_d=?,Notiz=?,Erledigt=? where ID=?"
        Else
            strSQL = "insert into T_Notiz (User_ID,Wiedervorlage_d,Notiz,Erledigt,UVon_ID,Datum_d,Adre_ID,Proj_ID) values (?,?,?,?,?,?,?,?)"
        End If
        Dim cmdCommand As New OleDb.OleDbCommand(strSQL, g_conDB)
        cmdCommand.Parameters.Add("p1", OleDb.OleDbType.Integer).Value = cboUser.SelectedValue
        cmdCommand.Parameters.Add("p2", OleDb.OleDbType.Date).Value = If(IsDate(txtWiedervorlage_d.Text), CObj(CDate(txtWiedervorlage_d.Text)), DBNull.Value)
        cmdCommand.Parameters.Add("p3", OleDb.OleDbType.VarWChar).Value = txtNotiz.Text
        cmdCommand.Parameters.Add("p4", OleDb.OleDbType.Integer).Value = IIf(chkErledigt.Checked, 1, 0)
        If intID <> 0 Then
            cmdCommand.Parameters.Add("p5", OleDb.OleDbType.Integer).Value = intID
        Else
            cmdCommand.Parameters.Add("p5", OleDb.OleDbType.Integer).Value = intGetUserID()
            cmdCommand.Parameters.Add("p6", OleDb.OleDbType.Date).Value = Now
            ' 0 means no address or no project; the column stays empty.
            cmdCommand.Parameters.Add("p7", OleDb.OleDbType.Integer).Value = IIf(intAdreID <> 0, intAdreID, DBNull.Value)
            cmdCommand.Parameters.Add("p8", OleDb.OleDbType.Integer).Value = IIf(intProjID <> 0, intProjID, DBNull.Value)
        End If
        cmdCommand.ExecuteNonQuery()
        If intID = 0 Then intID = CInt(GetWert("SELECT @@IDENTITY"))

        If frmListe IsNot Nothing Then
            frmListe.FillNotiz()
            ' The caller's grid is a Friend field, out of late binding's reach; its Controls find it.
            frmListe.Controls.Find("grdNotiz", True)(0).CurrentRowIndex = intListeIndex
        End If
        If Me.MdiParent IsNot Nothing Then
            For Each frm As Form In Me.MdiParent.MdiChildren
                If TypeOf frm Is frmWiedervorlage Then CType(frm, frmWiedervorlage).LoadGrid()
            Next
        End If
        Me.Close()
    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub
End Class
