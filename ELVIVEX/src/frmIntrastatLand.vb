''' <summary>
''' Edits one row of T_Intrastat_Land. Callers set intID and frmListe before showing the form: a
''' nonzero intID loads that row into the controls, while zero starts a new record. Saving needs
''' both country names, then updates or inserts the row and asks the list form to reload its grid.
''' </summary>
Public Class frmIntrastatLand
    Public intID As Integer
    Public strType As String
    Public frmListe As Form

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        Dim sql As String

        If txtCountry.Text = "" Then MsgBox("Country (EN) is mandatory") : Exit Sub
        If txtLand.Text = "" Then MsgBox("Country (DE) is mandatory") : Exit Sub

        ' Any nonzero intID counts as an existing row. After a successful insert, intID takes the
        ' new identity, so a second save updates that row.
        If intID Then
            sql = "update T_Intrastat_Land set Country = " & TxtToDB(txtCountry.Text) & ", Land = " & TxtToDB(txtLand.Text) & ", [2-Code] = " & TxtToDB(txt2Code.Text) & ", [3-Code] = " & TxtToDB(txt3Code.Text) & ", IntrJN = " & ChkToDB(chkIntrJN.Checked) & " where ID = " & intID
            ExecuteSQL(sql, 30)
        Else
            sql = "insert into T_Intrastat_Land (Country,Land,[2-Code],[3-Code],IntrJN) Values(" & TxtToDB(txtCountry.Text) & "," & TxtToDB(txtLand.Text) & "," & TxtToDB(txt2Code.Text) & "," & TxtToDB(txt3Code.Text) & "," & ChkToDB(chkIntrJN.Checked) & ")"
            If ExecuteSQL(sql, 30) Then intID = CInt(GetWert("SELECT @@IDENTITY"))
        End If
        ' CType throws unless frmListe holds an frmStammdaten.
        CType(frmListe, frmStammdaten).LoadGrid()
    End Sub

    Private Sub frmIntrastatLand_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If intID <> 0 Then
            ' The aliases expose the hyphenated code columns under names without hyphens.
            FillForm("Select *,[2-Code]as [2Code],[3-Code] as [3Code] from T_Intrastat_Land where ID=" & intID, Me)
        End If
        SetBenutzerrechte()
    End Sub

    Private Sub SetBenutzerrechte()
    End Sub
End Class
