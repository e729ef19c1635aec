''' <summary>
''' A form for composing an email (recipients, CC, subject, body and attachments) that can also
''' store the message as a row in T_Notiz. It then sends the message through Outlook, Notes or SMTP,
''' chosen by the current user's MEinzel value in T_User. Recipient, CC and attachment lists are
''' built up as semicolon-separated strings by the button handlers, and the send methods split them
''' again. After sending, the form opens a new frmKunde for intAdreID and closes frmOldKunde and
''' itself, so callers set both fields before the user presses Send.
''' </summary>
Public Class frmEmail
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Address key, written as Adre_ID into the note and handed to the new frmKunde as intID.
    ''' </summary>
    Public intAdreID As Integer
    ''' <summary>
    ''' Form closed after a successful send; any error from that Close is suppressed by On Error
    ''' Resume Next in btnSenden_Click.
    ''' </summary>
    Public frmOldKunde As System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Close()
    End Sub

    ''' <summary>
    ''' Each chosen file is appended with a ";" separator, the format SendOutlookMail and
    ''' SendNotesMail split on.
    ''' </summary>
    Private Sub btnAnhang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnhang.Click
        If dlgOpen.ShowDialog() = DialogResult.OK Then
            If txtAnhang.Text = "" Then
                txtAnhang.Text = dlgOpen.FileName
            Else
                txtAnhang.Text = txtAnhang.Text & ";" & dlgOpen.FileName
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works through late-bound COM. Any error jumps to L0, which only drops the references, so a
    ''' failure is silent and the caller carries on as if the mail was sent.
    ''' </summary>
    Public Sub SendOutlookMail(ByVal Subject As String, ByVal Recipient As String, ByVal Message As String, ByVal strCC As String, ByVal strAnhang As String)
        On Error GoTo L0
        Dim Outlook
        Dim OutlookMessage
        Dim intLen As Integer
        Outlook = CreateObject("Outlook.application")
        OutlookMessage = Outlook.createitem(0)

        OutlookMessage.Subject = Subject
        OutlookMessage.To = Recipient
        OutlookMessage.body = Message
        OutlookMessage.cc = strCC
        ' Peels off one path per pass. For "a.txt;b.pdf", InStr gives 6, so "a.txt" is added and
        ' Mid from 7 leaves "b.pdf". Then InStr gives 0, intLen becomes Len, that path is added
        ' and the loop ends.
        While strAnhang <> ""
            intLen = InStr(strAnhang, ";") - 1
            If intLen = -1 Then intLen = Len(strAnhang)
            OutlookMessage.attachments.add(Strings.Left(strAnhang, intLen))
            If intLen = Len(strAnhang) Then
                strAnhang = ""
            Else
                strAnhang = Mid(strAnhang, intLen + 2)

            End If
        End While

        OutlookMessage.Send()
        OutlookMessage = Nothing
L0:
        Outlook = Nothing
        OutlookMessage = Nothing
    End Sub

    ''' <summary>
    ''' Has no error handling, so any COM failure raises into btnSenden_Click and stops the rest of
    ''' the send flow.
    ''' </summary>
    Public Sub SendNotesMail(ByVal Subject As String, ByVal Recipient As String, ByVal Message As String, ByVal strCC As String, ByVal strAnhang As String)
        Dim session, db, rtItem, item, embedObj
        Dim strUser As String
        Dim strDB As String
        Dim strItem() As String
        session = CreateObject("Notes.NotesSession")
        strUser = session.UserName
        ' Builds the database file name from the first character of the user name plus everything
        ' after its first space. "Anna Berg" gives InStr 5 and Right 4, so "ABerg.nsf".
        strDB = Strings.Left(strUser, 1) & Strings.Right(strUser, Len(strUser) - InStr(1, strUser, " ")) & ".nsf"

        db = session.GETDATABASE("", strDB)
        ' Calls OPENMAIL only when the named database did not open.
        If db.IsOpen = True Then
        Else
            db.OPENMAIL()
        End If

        item = db.CREATEDOCUMENT
        item.Form = "Memo"
        item.sendto = Recipient
        ' CopyTo takes an array, so the CC string is split on ";" here rather than passed as one
        ' value.
        item.CopyTo = Split(strCC, ";")
        item.Subject = Subject
        item.Body = Message
        item.SAVEMESSAGEONSEND = True

        If strAnhang <> "" Then

            strItem = strAnhang.Split(";")
            rtItem = item.CREATERICHTEXTITEM("Attachment")
            For Each dID As String In strItem

                embedObj = rtItem.EMBEDOBJECT(1454, "", dID, "Attachment")
            Next
        End If

        item.PostedDate = Now
        item.SEND(0, Recipient)
        db = Nothing
        item = Nothing
        rtItem = Nothing
        session = Nothing
        embedObj = Nothing
    End Sub

    ''' <summary>
    ''' The note is inserted before sending so its new ID can be written into links in the body
    ''' before it goes out.
    ''' </summary>
    Private Sub btnSenden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSenden.Click
        Dim Me1 As frmKunde
        Dim dblID As Integer
        If chkNotiz.Checked = True Then
            basDataAccess.ExecuteSQL("insert into T_Notiz (User_ID,Proj_ID,UVon_ID, Datum_d, Wiedervorlage_d, Notiz,Adre_ID) values(" & IDToDB(cboUser.SelectedValue) & "," & IDToDB(cboProj.SelectedValue) & ", " & IDToDB(intGetUserID) & ", " & TxtToDB(Now) & "," & TxtToDB(txtWiedervorlage_d.Text) & ", " & TxtToDB("Email: " & txtWiedervorlage.Text & Chr(13) & Chr(10) & IIf(txtAnhang.Text <> "", "Anhang: " & txtAnhang.Text & Chr(13) & Chr(10), "") & txtMaintext.Text) & "," & intAdreID & ")", 30)
            ' @@IDENTITY returns the ID that this connection's insert gave the note.
            dblID = basDataAccess.GetWert("SELECT @@IDENTITY")
            If basDataAccess.strGetParameter("LSvr") <> "" Then
                ' Every "LSvr?" becomes "LSvr?NID=<id>&". With id 42, "srv?PA=7" turns into
                ' "srv?NID=42&PA=7", matching the links btnLink_Click inserts.
                txtMaintext.Text = Replace(txtMaintext.Text, basDataAccess.strGetParameter("LSvr") & "?", basDataAccess.strGetParameter("LSvr") & "?NID=" & CStr(dblID) & "&")
            End If
        End If
        ' Any MEinzel value other than these three sends nothing, but the form still goes on to
        ' open frmKunde.
        Select Case basDataAccess.GetWert("Select MEinzel from T_User where ID=" & intGetUserID)
            Case "MAPI"
                SendOutlookMail(txtBetreff.Text, txtAn.Text, txtMaintext.Text, txtCC.Text, txtAnhang.Text)
            Case "Notes"
                SendNotesMail(txtBetreff.Text, txtAn.Text, txtMaintext.Text, txtCC.Text, txtAnhang.Text)
            Case "SMTP"
                lstLog.Visible = True
                ' Sender name and address come from the Absender and Email columns of the current
                ' user. On failure the form stays open with the log in lstLog.
                If Not SendMailSMTP(Me.lstLog, basDataAccess.GetWert("Select Absender from T_User where ID=" & intGetUserID),
                basDataAccess.GetWert("Select Email from T_User where ID=" & intGetUserID), txtAn.Text, txtBetreff.Text, txtMaintext.Text, txtAnhang.Text, txtCC.Text) Then
                    MsgBox("Fehler beim versenden!")
                    Exit Sub
                End If
        End Select
        Me1 = New frmKunde

        Me1.MdiParent = MdiParent
        Me1.intID = intAdreID
        Me1.Show()
        On Error Resume Next
        frmOldKunde.Close()
        Close()
    End Sub

    Private Sub btnLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLink.Click
        ' Index 0 is treated as "nothing chosen", so the first list entry can never be inserted.
        If cboLink.SelectedIndex > 0 Then

            txtMaintext.SelectedText = basDataAccess.strGetParameter("LSvr") & "?PA=" & basDataAccess.GetWert("Select T_MasterData.GLong from T_MasterData where T_MasterData.ID=" & cboLink.SelectedValue)
        End If
    End Sub

    Private Sub frmEmail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only master data whose type has PrgType 'WPag' is offered as a link target.
        cboLink.DataSource = basDataAccess.GetDataSetC("Select T_MasterData.ID,T_MasterData.GShort from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType='WPag'").Tables(0)
        cboLink.DisplayMember = "GShort"
        cboLink.ValueMember = "ID"

        cboVorschlag.DataSource = basDataAccess.GetDataSetC("Select T_Texte.ID,T_Texte.Name from T_Texte").Tables(0)
        cboVorschlag.DisplayMember = "Name"
        cboVorschlag.ValueMember = "ID"
        cboUser.DataSource = basDataAccess.GetDataSetC("Select T_User.ID,T_User.UserLong from T_User").Tables(0)
        cboUser.DisplayMember = "UserLong"
        cboUser.ValueMember = "ID"
        cboUser.SelectedValue = intGetUserID()

        ' The leading union row has a null ID and empty text, so the list starts with a blank "no
        ' project" choice.
        cboProj.DataSource = basDataAccess.GetDataSetC("select null as ID,'' as Projekt, '' as Name union all Select T_Projekt.ID,T_Adresse.Name+' '+T_Projekt.Projekt as Projekt,T_Adresse.Name from T_Projekt inner join T_Adresse on T_Projekt.Adre_ID=T_Adresse.ID where T_Projekt.Inaktiv=0 order by T_Adresse.Name").Tables(0)
        cboProj.DisplayMember = "Projekt"
        cboProj.ValueMember = "ID"

        '//send cursor to end of document
        txtMaintext.Select()
        txtMaintext.Select(Len(txtMaintext.Text), 0)
    End Sub

    Private Sub btnVorschlag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVorschlag.Click
        If cboVorschlag.SelectedIndex > 0 Then

            txtMaintext.SelectedText = basDataAccess.GetWert("Select T_Texte.text from T_Texte where T_Texte.ID=" & cboVorschlag.SelectedValue)
        End If
    End Sub

    Private Sub chkNotiz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNotiz.CheckedChanged
        ' Unchecking is refused while the body holds a server link, because the NID is only added
        ' when a note is created. The last test is needed because InStr with an empty search
        ' string returns 1, which would otherwise always block unchecking.
        If chkNotiz.Checked = False And InStr(txtMaintext.Text, basDataAccess.strGetParameter("LSvr")) > 0 And _
        basDataAccess.strGetParameter("LSvr") <> "" Then
            MsgBox("Um den Link richtig verschicken zu können, muß eine Notiz erzeugt werden")
            chkNotiz.Checked = True
        End If
    End Sub

    Private Sub btnAn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAn.Click
        Dim frm As New frmEmailSuchen
        ' The search dialog reopens after each OK, and each OK appends column 2 of the current
        ' grid row. Cancel ends the loop.
        While frm.ShowDialog() = DialogResult.OK
            If txtAn.Text = "" Then
                txtAn.Text = frm.grdKunde(frm.grdKunde.CurrentRowIndex, 2)
            Else
                txtAn.Text &= ";" & frm.grdKunde(frm.grdKunde.CurrentRowIndex, 2)
            End If
        End While
        frm.Dispose()
    End Sub

    Private Sub btnCC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCC.Click
        Dim frm As New frmEmailSuchen
        While frm.ShowDialog() = DialogResult.OK
            If txtCC.Text = "" Then
                txtCC.Text = frm.grdKunde(frm.grdKunde.CurrentRowIndex, 2)
            Else
                txtCC.Text &= ";" & frm.grdKunde(frm.grdKunde.CurrentRowIndex, 2)
            End If
        End While
        frm.Dispose()
    End Sub

    Private Sub btnSpellCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpellCheck.Click
        txtMaintext.Text = basGlobaleFunktionen.SpellChecker(txtMaintext.Text)
    End Sub

    Private Sub txtBetreff_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBetreff.Validated
        ' Fills the follow-up text with the subject only while it is still empty, so it never
        ' overwrites what the user typed.
        If txtWiedervorlage.Text = "" Then
            txtWiedervorlage.Text = txtBetreff.Text
        End If
    End Sub

End Class
