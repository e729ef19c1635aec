''' <summary>
''' Edits one row of T_Dokument, a file path plus description tied to an address ID. On load, a
''' nonzero intID fills the fields from the database; otherwise the form starts empty for a new
''' entry. Saving updates or inserts the row, then opens frmKunde for intAdreID and closes this
''' form.
''' </summary>
Public Class frmDokument
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Zero means a new document; any other value is the T_Dokument ID to load and update.
    ''' </summary>
    Public intID As Integer
    ''' <summary>
    ''' Address key written on insert and handed to the frmKunde opened after saving.
    ''' </summary>
    Public intAdreID As Integer

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Close()
    End Sub

    Private Sub btnDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDoc.Click
        If txtDokument.Text <> "" Then
            ' Opens the stored path with whatever program the system associates with it.
            Process.Start(txtDokument.Text)
        End If
    End Sub

    Private Sub btnOpenDialog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenDialog.Click
        Dim strFile As String
        dlgOpen.Title = "Neues Dokument auswählen"
        If (dlgOpen.ShowDialog() = DialogResult.OK) Then

            txtDokument.Text = dlgOpen.FileName

            strFile = txtDokument.Text

            ' The description is only filled in when empty, so typed text is kept.
            If txtBeschreibung.Text = "" Then
                ' Cuts after each backslash until none remain, e.g. "C:\Docs\a.pdf" becomes
                ' "Docs\a.pdf", then "a.pdf".
                Do While InStr(strFile, "\") > 0
                    strFile = Mid(strFile, InStr(strFile, "\") + 1)
                Loop
                txtBeschreibung.Text = strFile
            End If

        End If
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        Dim frmNew As New frmKunde
        Dim strSQL As String

        If txtDokument.Text = "" Then
            MsgBox("Sie müssen einen Speicherort angeben!")
            Exit Sub
        End If

        ' An Integer compared with Nothing is compared with 0, so a nonzero ID updates and 0
        ' inserts.
        If intID <> Nothing Then
            strSQL = "Update T_Dokument set "
            strSQL = strSQL & "Dokument=" & TxtToDB(txtDokument.Text) & ", "
            strSQL = strSQL & "Beschreibung=" & TxtToDB(txtBeschreibung.Text) & " "
            strSQL = strSQL & "where ID= " & intID
            ExecuteSQL(strSQL, 30)
        Else
            strSQL = "insert into T_Dokument (Adre_ID,Dokument,Beschreibung) values("
            strSQL = strSQL & NumToDB(intAdreID) & ", "
            strSQL = strSQL & TxtToDB(txtDokument.Text) & ", "
            strSQL = strSQL & TxtToDB(txtBeschreibung.Text) & ") "
            ExecuteSQL(strSQL, 30)
        End If

        frmNew.MdiParent = Me.MdiParent
        frmNew.intID = intAdreID
        frmNew.Show()
        Me.Close()

    End Sub

    Private Sub frmDokument_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strSQL As String
        ' An ID of 0 leaves the controls blank for a new record.
        If intID = Nothing Then
        Else
            strSQL = "SELECT T_Dokument.* "
            strSQL = strSQL & "FROM T_Dokument where T_Dokument.ID = " & intID
            FillForm(strSQL, Me)
        End If
    End Sub
End Class
