''' <summary>
''' Edits one mailing record (sender, subject, text, attachments and salutation settings) and sends
''' it as personalised mail to a set of addresses. The caller sets intID (0 for a new record),
''' blnKopie and strMailEmpf, which is placed inside an SQL IN list of address IDs, before the form
''' loads. Sending first saves the record and then rebuilds the current user's rows in T_MailLog
''' from strMailEmpf. Versenden then mails each unsent row and marks it versand=1, so an interrupted
''' run can be resumed. SetStatus and the Versandt column both read counts from that same per-user
''' log.
''' </summary>
Public Class frmMailing
    Public intID As Integer
    Public frmListe As Form
    Public blnKopie As Boolean
    Public strMailEmpf As String
    Private Sub frmMailing_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboLink.DataSource = GetDataSetC("Select T_MasterData.ID,T_MasterData.GShort from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType='WPag'").Tables(0)
        cboLink.DisplayMember = "GShort"
        cboLink.ValueMember = "ID"
        cboUser.DataSource = GetDataSetC("Select T_User.ID,T_User.UserLong from T_User").Tables(0)
        cboUser.DisplayMember = "UserLong"
        cboUser.ValueMember = "ID"

        ' A nonzero ID loads the stored record into the controls. For a copy the date is reset to
        ' today, and because blnKopie stays True, SaveData will insert a new row instead of
        ' updating this one.
        If intID <> 0 Then
            Dim strSQL As String
            strSQL = "SELECT T_Mailing.* "
            strSQL = strSQL & "FROM T_Mailing where T_Mailing.ID = " & intID
            FillForm(strSQL, Me)
            If blnKopie Then
                txtMail_d.Text = Now.Today
            End If
        Else
            txtMail_d.Text = Now.Today
            cboUser.SelectedValue = intGetUserID()
        End If
        ' Without recipients there is nothing to send. SetBenutzerrechte may disable this button
        ' as well, but nothing here re-enables it.
        If strMailEmpf = "" Then
            btnMailVersenden.Enabled = False
        End If
        ' Versenden does not read this text; it builds salutations from the address data or from
        ' txtPrivatAnrede.
        txtAnrede.Text = "Sehr geehrte(r) & Anrede & Nachname & Leerzeile"
        SetStatus()
        SetBenutzerrechte()
    End Sub

    ''' <summary>
    ''' Rights checks only ever disable buttons, so they run last in Load and override any earlier
    ''' enabling.
    ''' </summary>
    Private Sub SetBenutzerrechte()
        If Not (blnGetRecht("MailEx")) Then
            btnMailVersenden.Enabled = False
            btnMailvorsetzen.Enabled = False
        End If

        If Not (blnGetRecht("MailRW")) Then
            btnSpeichern.Enabled = False
        End If
    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        SaveData()
    End Sub
    ''' <summary>
    ''' Returns ExecuteSQL's result. An existing record that is not a copy is updated in place;
    ''' otherwise a new row is inserted.
    ''' </summary>
    Public Function SaveData() As Boolean
        Dim strSQL As String
        If intID <> 0 And blnKopie = False Then
            strSQL = "Update T_Mailing set "
            strSQL = strSQL & "Mail_d=" & TxtToDB(txtMail_d.Text) & ", "
            strSQL = strSQL & "MailName=" & TxtToDB(txtMailName.Text) & ", "
            strSQL = strSQL & "Absender=" & TxtToDB(txtAbsender.Text) & ", "
            strSQL = strSQL & "DisplayName=" & TxtToDB(txtDisplayName.Text) & ", "
            strSQL = strSQL & "User_ID=" & IDToDB(cboUser.SelectedValue) & ", "
            strSQL = strSQL & "TestEmpf=" & TxtToDB(txtTestEmpf.Text) & ", "
            strSQL = strSQL & "Betreff=" & TxtToDB(txtBetreff.Text) & ", "
            strSQL = strSQL & "Mailtext=" & TxtToDB(txtMailText.Text) & ", "
            strSQL = strSQL & "Privat_KZ=" & ChkToDB(chkPrivat_KZ.Checked) & ", "
            strSQL = strSQL & "PrivatAnrede=" & TxtToDB(txtPrivatAnrede.Text) & ", "
            strSQL = strSQL & "Anhang=" & TxtToDB(txtAnhang.Text) & " "
            strSQL = strSQL & "where ID= " & intID
            Return ExecuteSQL(strSQL, 30)
        Else
            strSQL = "insert into T_Mailing (Mail_d,MailName,Absender,DisplayName,User_ID,TestEmpf,Betreff,Mailtext,Privat_KZ,PrivatAnrede,Anhang) values("
            strSQL = strSQL & TxtToDB(txtMail_d.Text) & ", "
            strSQL = strSQL & TxtToDB(txtMailName.Text) & ", "
            strSQL = strSQL & TxtToDB(txtAbsender.Text) & ", "
            strSQL = strSQL & TxtToDB(txtDisplayName.Text) & ", "
            strSQL = strSQL & IDToDB(cboUser.SelectedValue) & ", "
            strSQL = strSQL & TxtToDB(txtTestEmpf.Text) & ", "
            strSQL = strSQL & TxtToDB(txtBetreff.Text) & ", "
            strSQL = strSQL & TxtToDB(txtMailText.Text) & ", "
            strSQL = strSQL & ChkToDB(chkPrivat_KZ.Checked) & ", "
            strSQL = strSQL & TxtToDB(txtPrivatAnrede.Text) & ", "
            strSQL = strSQL & TxtToDB(txtAnhang.Text) & ") "
            SaveData = ExecuteSQL(strSQL, 30)
            If SaveData Then
                ' After a successful insert, @@IDENTITY supplies the new key. Later saves then
                ' update this row, and sending uses it as Mail_ID. blnKopie is cleared even when
                ' the insert fails.
                intID = GetWert("SELECT @@IDENTITY")
            End If
            blnKopie = False
        End If
    End Function

    Private Sub btnAnhang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnhang.Click
        If dlgOpen.ShowDialog = DialogResult.OK Then
            ' Several attachments are kept as one semicolon-separated string, e.g. "a.pdf" becomes
            ' "a.pdf;b.pdf" after a second pick.
            If txtAnhang.Text = "" Then
                txtAnhang.Text = dlgOpen.FileName
            Else
                txtAnhang.Text = txtAnhang.Text & ";" & dlgOpen.FileName
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sends the raw text once to txtTestEmpf over its own connection, without salutation or
    ''' MID/UID link parameters.
    ''' </summary>
    Private Sub btnTestmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestmail.Click
        Dim objMail As New clsMail
        objMail.Connect(lstLog)
        objMail.Send_EMail(txtAbsender.Text, txtDisplayName.Text, txtTestEmpf.Text, txtBetreff.Text, txtMailText.Text, txtAnhang.Text, "")
        objMail.Disconnect()
    End Sub
    Private Sub btnMailVersenden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMailVersenden.Click
        ' Saving first guarantees that intID refers to the stored content before log rows
        ' reference it as Mail_ID.
        If Not SaveData() Then
            Exit Sub
        End If

        If MsgBox("Wollen Sie die Mails jetzt wirklich versenden?" & vbLf & vbCr & "Dabei wird das log für das vorherige Mailing gelöscht", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        ' The log is keyed by user, so this discards the previous mailing's progress. The insert
        ' then creates one unsent row for each listed address with a non-empty EMail.
        ExecuteSQL("delete from T_MailLog where User_ID=" & intGetUserID(), 30)
        ExecuteSQL("insert into T_MailLog (Adre_ID, User_ID, Mail_ID) select T_Adresse.ID," & intGetUserID() & "," & intID & " from T_Adresse where not (Email is null or EMail='') and T_Adresse.ID in (" & strMailEmpf & ")", 30)

        Versenden()
        ' The count of sent rows is shown on the form and stored on the mailing as Versandt.
        txtVersandt.Text = GetWert("Select Count(*) from T_MailLog where versand=1 and User_ID=" & intGetUserID())
        ExecuteSQL("Update T_Mailing set Versandt=" & NumToDB(txtVersandt.Text) & " where ID=" & intID, 30)
    End Sub
    ''' <summary>
    ''' Resuming does not rebuild the log, so only rows still at versand=0 are sent.
    ''' </summary>
    Private Sub btnMailvorsetzen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMailvorsetzen.Click
        If MsgBox("Wollen Sie den Mailversand fortsetzen?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        Versenden()
        txtVersandt.Text = GetWert("Select Count(*) from T_MailLog where versand=1 and User_ID=" & intGetUserID())
        ExecuteSQL("Update T_Mailing set Versandt=" & NumToDB(txtVersandt.Text) & " where ID=" & intID, 30)
    End Sub
    Private Sub Versenden()
        ' The first run connects; later runs reuse the existing connection and only reopen the log
        ' list.
        If IsNothing(objMail) Then
            objMail = New clsMail
            objMail.Connect(lstLog)
        Else
            objMail.OpenLog(lstLog)
        End If
        Dim DataSet As DataSet
        DataSet = GetDataSet("Select T_Adresse.Name,T_Adresse.Vorname, T_Adresse.Titel,T_MasterData.Zusatz, T_Adresse.EMail,T_MailLog.ID,T_MailLog.Adre_ID from T_Adresse, T_MasterData,T_MailLog where T_MailLog.Adre_ID=T_Adresse.ID and T_Adresse.Anre_ID = T_MasterData.ID and T_MailLog.versand=0 and T_MailLog.User_ID=" & intGetUserID())
        For Each row As DataRow In DataSet.Tables(0).Rows
            Dim Anrede, MailText As String
            ' In private mode the free salutation gets only <Vorname> replaced. Otherwise the
            ' Zusatz template from the address's salutation entry fills <Titel>, <Name> and
            ' <Vorname>. For example, "Sehr geehrter <Titel> <Name>" with Titel "Dr." and Name "X"
            ' gives "Sehr geehrter Dr. X".
            If chkPrivat_KZ.Checked Then
                Anrede = Replace(txtPrivatAnrede.Text, "<Vorname>", mvs(row("Vorname")))
            Else
                Anrede = Replace(mvs(row("Zusatz")), "<Titel>", mvs(row("Titel")))
                Anrede = Replace(Anrede, "<Name>", mvs(row("Name")))
                Anrede = Replace(Anrede, "<Vorname>", mvs(row("Vorname")))
            End If
            ' Each occurrence of the LSvr parameter followed by "?" gets the mailing and address
            ' IDs inserted. For example, "base?PA=7" becomes "base?MID=12&UID=34&PA=7".
            MailText = Anrede & vbNewLine & vbNewLine & Replace(txtMailText.Text, strGetParameter("LSvr") & "?", strGetParameter("LSvr") & "?MID=" & intID & "&UID=" & row("Adre_ID") & "&")
            objMail.Send_EMail(txtAbsender.Text, txtDisplayName.Text, row("EMail"), txtBetreff.Text, MailText, txtAnhang.Text, "")
            ' Marking each row right after its send lets a stopped run continue without resending
            ' it.
            ExecuteSQL("update T_MailLog set versand=1 where ID =" & row("ID"), 30)
            SetStatus()
        Next
        objMail.CloseLog()
    End Sub
    Private Sub SetStatus()
        ' Shows "sent Mails von total versand" for the current user's log rows.
        lblVersand.Text = GetWert("Select Count(*) from T_MailLog where versand=1 and User_ID=" & intGetUserID()) & " Mails von " & GetWert("Select Count(*) from T_MailLog where User_ID=" & intGetUserID()) & " versand"
    End Sub

    Private Sub btnLink_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLink.Click
        ' Inserts at the cursor a link made of LSvr, "?PA=" and the GLong of the selected entry.
        ' Versenden later adds MID and UID into the link for each recipient.
        txtMailText.SelectedText = strGetParameter("LSvr") & "?PA=" & GetWert("Select T_MasterData.GLong from T_MasterData where T_MasterData.ID=" & cboLink.SelectedValue)
    End Sub

    Private Sub chkPrivat_KZ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrivat_KZ.CheckedChanged
        ' The private salutation is editable only while private mode is checked.
        txtPrivatAnrede.Enabled = chkPrivat_KZ.Checked
    End Sub
End Class
