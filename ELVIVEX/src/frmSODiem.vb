''' <summary>
''' Edits one row of T_Order_Det_W_Diem in a dialog, and intID chooses the mode. When intID is
''' nonzero, Load fills the controls from that row and reloads intWorkID, and SaveData runs an
''' UPDATE. When intID is zero, SaveData INSERTs and stores the new identity in intID, so saving
''' again updates that row. The caller sets intID, and intWorkID for a new row, before showing the
''' form.
''' </summary>
Public Class frmSODiem

	''' <summary>
	''' Zero means a new row; any other value is the ID of the row being edited.
	''' </summary>
	Public intID As Integer
	''' <summary>
	''' Written to Work_ID on every save; for an existing row, Load overwrites it with the stored
	''' value.
	''' </summary>
	Public intWorkID As Integer

	Public Sub New()
		InitializeComponent()
	End Sub

    Private Sub txtDay_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDay_d.Validating
        Call blnDate(txtDay_d, e)
    End Sub

    Public Function SaveData() As Boolean

        Dim strSQLString As String
        If intID <> 0 Then
            strSQLString = "Update T_Order_Det_W_Diem set "
            strSQLString = strSQLString & "Work_ID=" & NumToDB(intWorkID) & ", "
            strSQLString = strSQLString & "Day_d=" & TxtToDB(txtDay_d.Text) & ", "
            strSQLString = strSQLString & "Description=" & TxtToDB(txtDescription.Text) & ", "
            strSQLString = strSQLString & "Nights=" & NumToDB(txtNights.Text) & " "
            strSQLString = strSQLString & "where ID= " & intID
            SaveData = ExecuteSQL(strSQLString, 30)
        Else
            strSQLString = "insert into T_Order_Det_W_Diem ( Work_ID,Day_d,Description,Nights) values("
            strSQLString = strSQLString & NumToDB(intWorkID) & ", "
            strSQLString = strSQLString & TxtToDB(txtDay_d.Text) & ", "
            strSQLString = strSQLString & TxtToDB(txtDescription.Text) & ", "
            strSQLString = strSQLString & NumToDB(txtNights.Text) & ") "
            SaveData = ExecuteSQL(strSQLString, 30)
            ' Keeps the identity just generated, so a later save from this form updates this row
            ' instead of inserting another.
            If SaveData Then intID = CInt(GetWert("SELECT @@IDENTITY"))
        End If
    End Function

    Private Sub btnAbbrechen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAbbrechen.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSpeichern.Click

        ' On failure the dialog stays open with the entered values; setting DialogResult closes a
        ' modal form.
        If Not Me.SaveData() Then Exit Sub
        Me.DialogResult = DialogResult.OK

    End Sub

    Private Sub frmSODiem_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        If intID <> 0 Then
            ' Die Daten aus der Datenbank holen und anzeigen
            Dim strSQLString As String
            strSQLString = "SELECT T_Order_Det_W_Diem.*"
            strSQLString = strSQLString & "FROM T_Order_Det_W_Diem where T_Order_Det_W_Diem.ID = " & intID
            FillForm(strSQLString, Me)
            ' Work_ID is read into intWorkID so that SaveData writes the stored value back
            ' unchanged.
            intWorkID = CInt(GetWert("Select Work_ID from T_Order_Det_W_Diem where T_Order_Det_W_Diem.ID = " & intID))
        End If
    End Sub

End Class
