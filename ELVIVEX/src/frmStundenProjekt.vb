''' <summary>
''' Hours booked on a project (Type Sales), an order and its work line (SO), a machine (Tel) or
''' another reference (Other). Proj_ID points to T_Projekt, T_Order, T_Machine or T_MasterData
''' according to Type, as frmTimeSuchen reads it. intID 0 makes a new row for the current user;
''' opened as a dialog for a new row (frmStunden), it writes nothing and the caller inserts it.
''' </summary>
Public Class frmStundenProjekt
    Public intID, intOrdeID, intWorkID, intCompID As Integer
    Public strType, txtAc As String
    Public frmListe As Object

    Private Sub frmStundenProjekt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboTyp.DataSource = GetDataSetC("Select T_MasterData.ID,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='StTy' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboTyp.DisplayMember = "GLong"
        cboTyp.ValueMember = "ID"

        If intID <> 0 Then strType = GetWert("Select Type from T_ProjektStunden where ID = " & intID)
        ' Without a type (new from frmTimeSuchen) the user chooses it.
        If strType = "" Then
            strType = "Other"
            cboType.Enabled = True
        End If
        ' Selecting the type fills cboProj with the matching list.
        cboType.SelectedItem = strType

        If intID <> 0 Then
            Dim strSQL As String = "SELECT Proj_ID,Typ_ID,Tag,substring(convert(nvarchar(10),Von,108),0,6)as Von,substring(convert(nvarchar(10),Bis,108),0,6)as Bis,Stunden,Beschreibung "
            strSQL = strSQL & "FROM T_ProjektStunden where ID= " & intID
            FillForm(strSQL, Me)
        ElseIf intOrdeID <> 0 Then
            cboProj.SelectedValue = intOrdeID
        End If
    End Sub

    Private Sub cboType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboType.SelectedIndexChanged
        Dim strSQL As String
        strType = cboType.Text
        Select Case strType
            Case "SO"
                strSQL = "Select ID,Order_n from T_Order order by Order_n"
            Case "Tel"
                strSQL = "Select ID,Machine_n from T_Machine order by Machine_n"
            Case "Other"
                strSQL = "Select T_MasterData.ID,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='StOt' order by 2"
            Case Else
                strSQL = "Select ID,Projekt from T_Projekt order by Projekt"
        End Select
        Dim tblProj As DataTable = GetDataSetC(strSQL).Tables(0)
        cboProj.DataSource = tblProj
        cboProj.DisplayMember = tblProj.Columns(1).ColumnName
        cboProj.ValueMember = "ID"
        ' An order or machine stays with its work line; only new rows without one may choose.
        cboProj.Enabled = strType = "Sales" Or strType = "Other" Or (intID = 0 And intOrdeID = 0)
    End Sub

    Private Sub txtVon_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtVon.Validating
        If txtVon.Text <> "" Then blnTime(txtVon, e)
    End Sub

    Private Sub txtBis_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtBis.Validating
        If txtBis.Text <> "" Then blnTime(txtBis, e)
    End Sub

    Private Sub txtVon_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVon.Validated, txtBis.Validated
        ' From and to give the hours, as CalcZeit does in frmStunden.
        If txtVon.Text <> "" And txtBis.Text <> "" Then
            txtStunden.Text = CDate(txtBis.Text).Subtract(CDate(txtVon.Text)).TotalHours
        End If
    End Sub

    Private Sub txtStunden_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtStunden.Validating
        blnNumeric(txtStunden, e)
    End Sub

    Private Function IDOrNull(ByVal varID As Object) As Object
        If varID Is Nothing OrElse IsDBNull(varID) OrElse varID = 0 Then Return DBNull.Value
        Return varID
    End Function

    Private Function TimeOrNull(ByVal txtTime As TextBox) As Object
        If txtTime.Text = "" Then Return DBNull.Value
        Return txtTag.Value.Date.Add(CDate(txtTime.Text).TimeOfDay)
    End Function

    Function SaveData() As Boolean
        If Not IsNumeric(txtStunden.Text) Then
            MsgBox("Please enter the hours")
            Return False
        End If
        ' A new row asked for as a dialog is inserted by the caller (frmStunden.SaveProjectStunden).
        If Me.Modal And intID = 0 Then Return True

        Dim strSQL As String
        If intID <> 0 Then
            strSQL = "Update T_ProjektStunden set Proj_ID=?,Typ_ID=?,Tag=?,Von=?,Bis=?,Beschreibung=?,Stunden=? where ID=?"
        Else
            strSQL = "insert into T_ProjektStunden (Proj_ID,Typ_ID,Tag,Von,Bis,Beschreibung,Stunden,Type,User_ID,WOrd_ID,SysC_ID,Activity,Booked) values (?,?,?,?,?,?,?,?,?,?,?,?,0)"
        End If
        Dim cmdCommand As New OleDb.OleDbCommand(strSQL, g_conDB)
        cmdCommand.Parameters.Add("p1", OleDb.OleDbType.Integer).Value = IDOrNull(cboProj.SelectedValue)
        cmdCommand.Parameters.Add("p2", OleDb.OleDbType.Integer).Value = IDOrNull(cboTyp.SelectedValue)
        cmdCommand.Parameters.Add("p3", OleDb.OleDbType.Date).Value = txtTag.Value.Date
        cmdCommand.Parameters.Add("p4", OleDb.OleDbType.Date).Value = TimeOrNull(txtVon)
        cmdCommand.Parameters.Add("p5", OleDb.OleDbType.Date).Value = TimeOrNull(txtBis)
        cmdCommand.Parameters.Add("p6", OleDb.OleDbType.VarWChar).Value = txtBeschreibung.Text
        cmdCommand.Parameters.Add("p7", OleDb.OleDbType.Currency).Value = CDbl(txtStunden.Text)
        If intID <> 0 Then
            cmdCommand.Parameters.Add("p8", OleDb.OleDbType.Integer).Value = intID
        Else
            cmdCommand.Parameters.Add("p8", OleDb.OleDbType.VarWChar).Value = strType
            cmdCommand.Parameters.Add("p9", OleDb.OleDbType.Integer).Value = intGetUserID()
            cmdCommand.Parameters.Add("p10", OleDb.OleDbType.Integer).Value = IDOrNull(intWorkID)
            cmdCommand.Parameters.Add("p11", OleDb.OleDbType.Integer).Value = IDOrNull(intCompID)
            cmdCommand.Parameters.Add("p12", OleDb.OleDbType.VarWChar).Value = If(txtAc, CObj(DBNull.Value))
        End If
        cmdCommand.ExecuteNonQuery()
        If intID = 0 Then intID = CInt(GetWert("SELECT @@IDENTITY"))
        Return True
    End Function

    Private Sub CloseSaved()
        ' The list that opened the form shows the saved hours.
        If TypeOf frmListe Is frmTimeSuchen Then
            frmListe.LoadGrid()
        ElseIf frmListe IsNot Nothing Then
            frmListe.FillTime()
        End If
        If Me.Modal Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Me.Close()
        End If
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        If SaveData() Then CloseSaved()
    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The expenses of these hours (frmSpesenProjekt) need the row's ID and an MDI parent, so the
    ''' hours are saved and this form closes before the expenses open.
    ''' </summary>
    Private Sub btnSpesen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpesen.Click
        If intID = 0 Then
            MsgBox("You have to Save first")
            Exit Sub
        End If
        If Not SaveData() Then Exit Sub
        Dim frmSpesen As New frmSpesenProjekt
        frmSpesen.MdiParent = If(Me.MdiParent, frmMainForm)
        frmSpesen.intPrStID = intID
        CloseSaved()
        frmSpesen.Show()
    End Sub
End Class
