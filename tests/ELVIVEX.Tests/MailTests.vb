Imports System.IO
Imports ELVIVEX

''' <summary>
''' Mails go through the program's clsMail to a local SMTP receiver (Debian's python3-aiosmtpd), which files each
''' mail it takes in a maildir; the SMTP server is set like frmParameter sets it (T_Parameter MSer, MUse, MPas).
''' </summary>
Public Class MailTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets its own temp folder for
    ''' attachments and the receiver's maildir, and Dispose deletes the folder again.
    ''' </summary>
    Private ReadOnly strDir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "elvivex_mail_" & Guid.NewGuid().ToString("N"))).FullName
    Private ReadOnly strAnhang1 As String = Path.Combine(strDir, "Angebot.txt")
    Private ReadOnly strAnhang2 As String = Path.Combine(strDir, "Preisliste.txt")
    ''' <summary>
    ''' Process ID returned by Shell, kept so that Dispose can stop the receiver.
    ''' </summary>
    Private ReadOnly intSmtpPid As Integer
    ''' <summary>
    ''' Log list that SendMailSMTP and clsMail write into; the tests read its last item.
    ''' </summary>
    Private ReadOnly lstLog As New ListBox

    Public Sub New()
        File.WriteAllText(strAnhang1, "Angebot 4711")
        File.WriteAllText(strAnhang2, "Preisliste 2026")
        OpenDB()
        ' Binding to port 0 lets the system pick a free port, and the listener is stopped at once
        ' so the receiver started below can listen on that port.
        Dim lsnFree As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        lsnFree.Start()
        Dim intPort As Integer = CType(lsnFree.LocalEndpoint, Net.IPEndPoint).Port
        lsnFree.Stop()
        Dim frmPara As New Form
        frmPara.Controls.Add(New TextBox With {.Name = "txtMSer", .Text = "127.0.0.1:" & intPort})
        frmPara.Controls.Add(New TextBox With {.Name = "txtMUse"})
        frmPara.Controls.Add(New TextBox With {.Name = "txtMPas"})
        basDataAccess.SaveParameterForm(frmPara)
        ' Set to Nothing after the new parameters are saved, so no objMail left from an earlier
        ' test stays in it.
        basGlobaleFunktionen.objMail = Nothing

        ' The Mailbox handler files each mail it receives as one file under maildir/new, which is
        ' the folder Mails reads.
        intSmtpPid = Shell("/usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:" & intPort & " -c aiosmtpd.handlers.Mailbox " & strDir & "/maildir", AppWinStyle.Hide)
        ' Polls up to 100 times, 100 ms apart (about 10 s), until a TCP connect succeeds; if none
        ' does, the loop just ends and the sends below fail.
        For intI As Integer = 1 To 100
            Try
                Using New Net.Sockets.TcpClient("127.0.0.1", intPort)
                End Using
                Exit For
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The True argument makes Shell wait until kill has finished, and only then is the folder
        ' the receiver writes to deleted.
        Shell("kill " & intSmtpPid, AppWinStyle.Hide, True)
        Directory.Delete(strDir, True)
    End Sub

    Private Function Mails() As String()
        ' Each file in maildir/new is one delivered mail, and it is returned as its raw text,
        ' headers included.
        Return Directory.GetFiles(strDir & "/maildir/new").Select(Function(strFile) File.ReadAllText(strFile)).ToArray()
    End Function

    Private Shared Function Base64(strText As String) As String
        ' Attachments travel Base64-encoded, so the tests look for the encoded file text rather
        ' than the plain text.
        Return Convert.ToBase64String(Text.Encoding.ASCII.GetBytes(strText))
    End Function

    <Fact>
    Public Sub SendMailSMTP_SingleMailArrivesWithSubjectBodyCcAndAttachment()
        Assert.True(basGlobaleFunktionen.SendMailSMTP(lstLog, "vertrieb@firma.test", "Vertrieb", "kunde@kunde.test", "Ihr Angebot", "Guten Tag," & vbCrLf & "anbei das Angebot.", strAnhang1, "chef@firma.test"))

        Dim strMail As String = Mails().Single()
        Assert.Contains("Subject: Ihr Angebot", strMail)
        ' X-RcptTo is the header the Mailbox handler adds with the envelope recipients, so the Cc
        ' address has to appear there as an actual recipient and not only in the Cc header.
        Assert.Contains("X-RcptTo: kunde@kunde.test, chef@firma.test", strMail)
        Assert.Matches("Cc: .*<chef@firma.test>", strMail)
        Assert.Contains("anbei das Angebot.", strMail)
        Assert.Contains("filename=Angebot.txt", strMail)
        Assert.Contains(Base64("Angebot 4711"), strMail)
        Assert.Equal("Versand erfolgreich!", lstLog.Items(lstLog.Items.Count - 1))
    End Sub

    <Fact>
    Public Sub SendMailSMTP_CcOfOneMailDoesNotGoWithTheNextMail()
        ' The first call passes an empty attachment and a Cc, and the second passes neither, so
        ' any Cc on the second mail could only be carried over from the first.
        Assert.True(basGlobaleFunktionen.SendMailSMTP(lstLog, "vertrieb@firma.test", "Vertrieb", "kunde@kunde.test", "Ihr Angebot", "Angebot", "", "chef@firma.test"))
        Assert.True(basGlobaleFunktionen.SendMailSMTP(lstLog, "vertrieb@firma.test", "Vertrieb", "kunde2@kunde.test", "Ihre Rechnung", "Rechnung"))

        Dim strMail As String = Mails().Single(Function(strM) strM.Contains("Subject: Ihre Rechnung"))
        ' The trailing line feed ends the match at kunde2's address, so a further recipient
        ' appended after a comma would fail it.
        Assert.Contains("X-RcptTo: kunde2@kunde.test" & vbLf, strMail)
        Assert.DoesNotContain("chef@firma.test", strMail)
    End Sub

    <Fact>
    Public Sub Mailing_EachAddressGetsItsMailWithBothAttachments()
        ' One Connect, then one Send_EMail for each address, then CloseLog, all on the same
        ' clsMail object.
        Dim objMailing As New clsMail
        objMailing.Connect(lstLog)
        For Each strAdr As String In {"kunde1@kunde.test", "kunde2@kunde.test"}
            ' Both attachments go in one string, separated by a semicolon.
            Assert.True(objMailing.Send_EMail("vertrieb@firma.test", "Vertrieb", strAdr, "Neuheiten", "Sehr geehrte Damen und Herren," & vbCrLf & vbCrLf & "unsere Neuheiten.", strAnhang1 & ";" & strAnhang2, ""))
        Next
        objMailing.CloseLog()

        Dim strMails() As String = Mails()
        Assert.Equal(2, strMails.Length)
        For Each strAdr As String In {"kunde1@kunde.test", "kunde2@kunde.test"}
            ' Single throws if no mail or more than one mail names the address as its recipient,
            ' so each address must get exactly one mail.
            Dim strMail As String = strMails.Single(Function(strM) strM.Contains("X-RcptTo: " & strAdr & vbLf))
            Assert.Contains("Subject: Neuheiten", strMail)
            Assert.Contains("unsere Neuheiten.", strMail)
            Assert.Contains(Base64("Angebot 4711"), strMail)
            Assert.Contains(Base64("Preisliste 2026"), strMail)
        Next
    End Sub

    <Fact>
    Public Sub TestMail_BadAddress_FailureInLogListAndMailLog()
        Dim objTest As New clsMail
        objTest.Connect(lstLog)
        ' The address has no @, so the send fails and no mail reaches the receiver.
        Dim blnOK As Boolean = objTest.Send_EMail("vertrieb@firma.test", "Vertrieb", "kunde.ohne.at", "Test", "Test", "", "")
        objTest.Disconnect()

        Assert.False(blnOK)
        Assert.StartsWith("Fehler: ", lstLog.Items(lstLog.Items.Count - 1))
        ' The failure line shown in the list must also appear in Mail_log.csv in the program's
        ' folder.
        Assert.Contains(lstLog.Items(lstLog.Items.Count - 1), File.ReadAllText(Path.Combine(basGlobaleFunktionen.strGetAppPath(), "Mail_log.csv")))
        Assert.Empty(Mails())
    End Sub
End Class
