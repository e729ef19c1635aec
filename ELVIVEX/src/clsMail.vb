' Wraps vbSendMail.clsSendMail to send mails and logs them to a CSV file and a ListBox. Connect
' opens the log, creates the sender with the SMTP host, user and password from strGetParameter,
' and connects. Send_EMail can then be called repeatedly. Disconnect ends the connection and
' closes the log. The sender's events write into the ListBox and file while Send runs.
Imports System.IO

Public Class clsMail
    WithEvents poSendMail As vbSendMail.clsSendMail
    Dim lstLog As ListBox
    ''' <summary>
    ''' Send_EMail resets this to True and SendFailed sets it to False. The returned value therefore
    ''' reflects only failures signalled before Send returns.
    ''' </summary>
    Dim blnSendOK As Boolean
    Dim swFile As StreamWriter

    Public Sub Connect(ByVal lstListboxLog As ListBox)
        OpenLog(lstListboxLog)
        poSendMail = New vbSendMail.clsSendMail
        With poSendMail
            .SMTPHost = strGetParameter("MSer")
            .UserName = strGetParameter("MUse")
            .Password = strGetParameter("MPas")
            .Connect()
        End With
    End Sub
    Public Sub Disconnect()
        poSendMail.Disconnect()
        CloseLog()
        poSendMail = Nothing
    End Sub
    Public Sub OpenLog(ByVal lstListboxLog As ListBox)
        lstLog = lstListboxLog
        'Log-File öffnen
        swFile = New StreamWriter(strGetAppPath() & "\Mail_log.csv", False, System.Text.Encoding.Unicode)

        swFile.WriteLine("Start: " & Now)

    End Sub
    Public Sub CloseLog()

        swFile.WriteLine("Ende: " & Now)
        swFile.Close()
    End Sub
    Public Function Send_EMail(ByVal strSendAdr As String, ByVal strDisplayName As String, ByVal strMailAdr As String, ByVal strSubject As String, ByVal strMailText As String, Optional ByVal strFileToAttach As String = "", Optional ByVal strMailCC As String = "") As Boolean
        blnSendOK = True
        Dim strFirstLine As String = strMailText
        ' Only the text before the first CR is logged. For example, "Hallo" & vbCrLf & "Text" is
        ' logged as "Hallo".
        If InStr(strMailText, vbCr) > 0 Then
            strFirstLine = Left(strMailText, InStr(strMailText, vbCr) - 1)
        End If
        swFile.WriteLine("'" & strMailAdr & "','" & strSubject & "','" & strFirstLine & "','" & strFileToAttach & "'")

        With poSendMail
            .from = strSendAdr
            .FromDisplayName = strDisplayName
            .Recipient = strMailAdr
            ' The recipient's display name is the address itself.
            .RecipientDisplayName = strMailAdr
            If strMailCC <> "" Then
                .CcRecipient = strMailCC
                .CcDisplayName = strMailCC
            Else
                ' CC is cleared explicitly so that a CC from an earlier send on the same sender is
                ' not reused.
                .CcRecipient = ""
                .CcDisplayName = ""
            End If
            .Subject = strSubject
            .Message = strMailText
            .Attachment = Trim(strFileToAttach)
            .Send()
        End With
        Return blnSendOK
    End Function

    Private Sub poSendMail_SendFailed(ByRef Explanation As String) Handles poSendMail.SendFailed
        lstLog.Items.Add("Fehler: " & Explanation)
        swFile.WriteLine("Fehler: " & Explanation)

        blnSendOK = False

    End Sub

    Private Sub poSendMail_SendSuccesful() Handles poSendMail.SendSuccesful
        lstLog.Items.Add("Versand erfolgreich!")
    End Sub

    Private Sub poSendMail_Status(ByRef Status As String) Handles poSendMail.Status
        lstLog.Items.Add(Status)
    End Sub
End Class
