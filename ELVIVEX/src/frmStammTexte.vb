''' <summary>
''' Edits one T_Texte record, a name and an email text, identified by intID, where zero means a new
''' record. On load, a nonzero intID fills both boxes from the database. Saving requires both fields
''' to be filled, then updates or inserts the record and reloads the grid on frmListe.
''' </summary>
Public Class frmStammTexte
    Public intID As Integer
    Public strType As String
    ''' <summary>
    ''' Must hold a frmStammdaten before saving, because the save handler casts it to call LoadGrid.
    ''' </summary>
    Public frmListe As System.Windows.Forms.Form

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Close()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        If txtName.Text = "" Then
            MsgBox("Name muß gefüllt werden")
            Exit Sub
        End If
        If txtText.Text = "" Then
            MsgBox("Text muß gefüllt werden")
            Exit Sub
        End If

        If intID <> 0 Then

            ' Single quotes are doubled so user text stays inside the SQL string literals.
            ExecuteSQL("update T_Texte set Name = '" & Replace(txtName.Text, "'", "''") & "', Text = '" & Replace(txtText.Text, "'", "''") & "' where ID = " & intID, 30)
        Else
            ExecuteSQL("insert into T_Texte (Name,Text) Values('" & Replace(txtName.Text, "'", "''") & "','" & Replace(txtText.Text, "'", "''") & "')", 30)
        End If

        CType(frmListe, frmStammdaten).LoadGrid()
        ' After an insert intID is still zero, so the form closes. Saving again would insert a
        ' duplicate row.
        If intID = 0 Then Close()
    End Sub

    Private Sub frmStammTexte_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim FrmStamm As New frmStammEingabe
        Me.Text = "Emailtext-pflege"
        If intID <> 0 Then
            txtName.Text = GetWert("Select Name from T_Texte where ID = " & intID)
            txtText.Text = GetWert("Select Text from T_Texte where ID = " & intID)
        End If
        txtName.MaxLength = 50
    End Sub
End Class
