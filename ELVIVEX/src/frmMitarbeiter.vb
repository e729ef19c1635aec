' Edits one T_Mitarbeiter row: set intID before showing the form to load an existing employee, or
' leave it 0 to create one. Load fills the controls and copies the row's Adre_ID and User_ID into
' intAdreID and intUserID. The two search buttons replace those IDs and their display text, and
' SaveData writes them with the text boxes back as an UPDATE or INSERT. After an INSERT, intID
' holds the new key, so the next save updates that same row.
Imports System.ComponentModel

Public Class frmMitarbeiter

    Public intID As Int32
    Public intUserID As Int32
    Public intAdreID As Int32
    Public strType As String
    Public frmListe As Windows.Forms.Form

    ''' <summary>
    ''' Each date box hands its CancelEventArgs to the shared blnDate check, which can therefore
    ''' decide whether focus may leave the box.
    ''' </summary>
    Private Sub txtEinstellungs_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtEinstellungs_d.Validating
        blnDate(txtEinstellungs_d, e)
    End Sub

    Private Sub txtLeasing_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtLeasing_d.Validating
        blnDate(txtLeasing_d, e)
    End Sub

    Private Sub txtGeburtstag_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtGeburtstag_d.Validating
        blnDate(txtGeburtstag_d, e)
    End Sub

    Private Sub txtEnde_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtEnde_d.Validating
        blnDate(txtEnde_d, e)
    End Sub

    ''' <summary>
    ''' Returns False without touching the database if the address or user is missing; the address
    ''' is checked first, so with both IDs at 0 only the address message appears.
    ''' </summary>
    Public Function SaveData() As Boolean
        If intAdreID = 0 Then
            MsgBox("Adresse ist Pflicht", MsgBoxStyle.OkOnly)
            Return False
        End If
        If intUserID = 0 Then
            MsgBox("User ist Pflicht", MsgBoxStyle.OkOnly)
            Return False
        End If
        Dim blnResult As Boolean
        Dim strSQL As String
        ' A nonzero intID means the row already exists, so it is updated by key; otherwise a new
        ' row is inserted.
        If intID <> 0 Then
            strSQL = "Update T_Mitarbeiter set "
            strSQL = strSQL & "User_ID=" & CStr(intUserID) & ", "
            strSQL = strSQL & "Adre_ID=" & CStr(intAdreID) & ", "
            strSQL = strSQL & "PicPath=" & TxtToDB(txtPicPath.Text) & ", "
            strSQL = strSQL & "Einstellungs_d=" & TxtToDB(txtEinstellungs_d.Text) & ", "
            strSQL = strSQL & "Personalnum=" & TxtToDB(txtPersonalnum.Text) & ", "
            strSQL = strSQL & "Position=" & TxtToDB(txtPosition.Text) & ", "
            strSQL = strSQL & "Abteilung=" & TxtToDB(txtAbteilung.Text) & ", "
            strSQL = strSQL & "Gehaltsgruppe=" & TxtToDB(txtGehaltsgruppe.Text) & ", "
            strSQL = strSQL & "Overhead=" & TxtToDB(txtOverhead.Text) & ", "
            strSQL = strSQL & "Zertifizierungen=" & TxtToDB(txtZertifizierungen.Text) & ", "
            strSQL = strSQL & "Autokennzeichen=" & TxtToDB(txtAutokennzeichen.Text) & ", "
            strSQL = strSQL & "Autotyp=" & TxtToDB(txtAutotyp.Text) & ", "
            strSQL = strSQL & "Geburtstag_d=" & TxtToDB(txtGeburtstag_d.Text) & ", "
            strSQL = strSQL & "Gender=" & TxtToDB(txtGender.Text) & ", "
            strSQL = strSQL & "Ende_d=" & TxtToDB(txtEnde_d.Text) & ", "
            strSQL = strSQL & "Inaktiv=" & ChkToDB(chkInaktiv.Checked) & ", "
            strSQL = strSQL & "Leasing_d=" & TxtToDB(txtLeasing_d.Text) & " "
            strSQL = strSQL & "where ID= " & CStr(intID)
            blnResult = ExecuteSQL(strSQL, 30)
        Else
            ' The column list and the value lines below must stay in the same order, since values
            ' are matched to columns by position.
            strSQL = "insert into T_Mitarbeiter (User_ID,Adre_ID,PicPath,Einstellungs_d,Personalnum,Position,Abteilung,Gehaltsgruppe,Overhead,Zertifizierungen,Autokennzeichen,Autotyp,Geburtstag_d,Gender,Ende_d,Inaktiv,Leasing_d) values("
            strSQL = strSQL & CStr(intUserID) & ", "
            strSQL = strSQL & CStr(intAdreID) & ", "
            strSQL = strSQL & TxtToDB(txtPicPath.Text) & ", "
            strSQL = strSQL & TxtToDB(txtEinstellungs_d.Text) & ", "
            strSQL = strSQL & TxtToDB(txtPersonalnum.Text) & ", "
            strSQL = strSQL & TxtToDB(txtPosition.Text) & ", "
            strSQL = strSQL & TxtToDB(txtAbteilung.Text) & ", "
            strSQL = strSQL & TxtToDB(txtGehaltsgruppe.Text) & ", "
            strSQL = strSQL & TxtToDB(txtOverhead.Text) & ", "
            strSQL = strSQL & TxtToDB(txtZertifizierungen.Text) & ", "
            strSQL = strSQL & TxtToDB(txtAutokennzeichen.Text) & ", "
            strSQL = strSQL & TxtToDB(txtAutotyp.Text) & ", "
            strSQL = strSQL & TxtToDB(txtGeburtstag_d.Text) & ", "
            strSQL = strSQL & TxtToDB(txtGender.Text) & ", "
            strSQL = strSQL & TxtToDB(txtEnde_d.Text) & ", "
            strSQL = strSQL & ChkToDB(chkInaktiv.Checked) & ", "
            strSQL = strSQL & TxtToDB(txtLeasing_d.Text) & ") "
            blnResult = ExecuteSQL(strSQL, 30)
            If blnResult Then
                ' Storing the new key here turns the next SaveData call into an UPDATE of this row
                ' instead of a second INSERT.
                intID = CInt(GetWert("SELECT @@IDENTITY"))
            End If
        End If
        Return blnResult
    End Function

    Private Sub frmMitarbeiter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If intID <> 0 Then
            ' The Adre and User aliases supply display text for the address and user boxes, which
            ' have no stored column of their own.
            Dim strSQL As String = "SELECT T_Mitarbeiter.*,dbo.GetAdreText(Adre_ID) as Adre,T_User.UserLong as [User] "
            strSQL = strSQL & "FROM T_Mitarbeiter left outer join T_User on T_Mitarbeiter.User_ID=T_User.ID where T_Mitarbeiter.ID = " & CStr(intID)
            FillForm(strSQL, Me)
            ' The IDs live in fields rather than controls, so they are read separately to make an
            ' unchanged save write back the same values.
            intAdreID = CInt(GetWert("SELECT Adre_ID From T_Mitarbeiter where T_Mitarbeiter.ID = " & CStr(intID)))
            intUserID = CInt(GetWert("SELECT User_ID From T_Mitarbeiter where T_Mitarbeiter.ID = " & CStr(intID)))
            ' A stored path whose file no longer exists leaves the picture box empty instead of
            ' failing while loading.
            If System.IO.File.Exists(txtPicPath.Text) Then
                SetBild(txtPicPath.Text)
            End If
        End If
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        ' The form stays open whether or not the save succeeds; only Abbrechen closes it.
        If Not SaveData() Then
            Exit Sub
        End If
    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Close()
    End Sub

    Private Sub btnAdresse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdresse.Click
        Dim frm As New frmEmailSuchen
        If frm.ShowDialog() = DialogResult.OK Then
            ' Column 0 of the chosen grid row is the address ID, and the display text is then
            ' rebuilt from the database.
            intAdreID = CInt(frm.grdKunde(frm.grdKunde.CurrentRowIndex, 0))
            txtAdre.Text = GetWert("SELECT dbo.GetAdreText(ID) as Adre FROM T_Adresse where T_Adresse.ID = " & CStr(intAdreID))
        End If
    End Sub

    Private Sub btnUser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUser.Click
        Dim frm As New frmUserSuchen
        If frm.ShowDialog() = DialogResult.OK Then
            intUserID = CInt(frm.grdKunde(frm.grdKunde.CurrentRowIndex, 0))
            ' Column 2 of the chosen row is shown as the user name after passing through mvs.
            txtUser.Text = mvs(frm.grdKunde(frm.grdKunde.CurrentRowIndex, 2))
        End If
    End Sub

    Private Sub btnPic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPic.Click
        dlgOpen.Title = "Select picture"
        dlgOpen.Filter = "Pictures (*.jpg)|*.jpg"
        If dlgOpen.ShowDialog() = DialogResult.OK Then
            SetBild(dlgOpen.FileName)
            ' Adds the border and title size (Width minus ClientSize.Width) to the picture size,
            ' so the client area fits the image. Example: a 400-wide form with a 384-wide client
            ' area and a 640-wide picture becomes 656 wide.
            Me.Width = picBild.Width + Me.Width - ClientSize.Width
            Me.Height = picBild.Height + Me.Height - ClientSize.Height
            txtPicPath.Text = dlgOpen.FileName
        End If
    End Sub

    Private Sub SetBild(ByVal strPath As String)
        Dim imgAlt As Image = picBild.Image
        ' The file bitmap is copied and then disposed, so the displayed image no longer depends on
        ' the file and the file is not held open. The old image is disposed only after the new one
        ' is assigned.
        Using bmpDatei As New Bitmap(strPath)
            picBild.Image = New Bitmap(bmpDatei)
        End Using
        If imgAlt IsNot Nothing Then imgAlt.Dispose()
    End Sub

End Class
