' Stand-in for Microsoft Outlook's automation object (ProgId Outlook.Application), with the members that the
' contact import (frmOutlookImport), the mails of frmEmail and basGlobaleFunktionen.DisplayMailOutlook and the
' appointment of frmWiedervorlage call. The contacts come from the text file that appSettings "OutlookContacts"
' names (relative to the program's folder): its first line names the contact fields (FirstName;LastName;...), each
' further line is one contact, fields separated by ";". Send mails through the SMTP server of appSettings
' "SMTPHost"/"SMTPPort" from the address in "OutlookAccount"; every request is recorded in Outlook.log.
Namespace Stubs.Outlook
    <ProgId("Outlook.Application")>
    Public Class Application
        Public Function GetNamespace(ByVal [Type] As String) As [NameSpace]
            Return New [NameSpace]
        End Function

        ''' <summary>0 makes a mail, 1 an appointment.</summary>
        Public Function CreateItem(ByVal ItemType As Integer) As Object
            If ItemType = 1 Then Return New AppointmentItem
            Return New MailItem
        End Function
    End Class

    Public Class [NameSpace]
        ''' <summary>One store holding one contact folder, named like the contacts file.</summary>
        Public ReadOnly Property Folders As Folders
            Get
                Dim strDatei As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Configuration.ConfigurationManager.AppSettings("OutlookContacts"))
                Dim fldKontakte As New MAPIFolder With {.Name = IO.Path.GetFileNameWithoutExtension(strDatei), .DefaultItemType = 2}
                Dim strZeilen() As String = IO.File.ReadAllLines(strDatei)
                Dim strFelder() As String = strZeilen(0).Split(";"c)
                For i As Integer = 1 To strZeilen.Length - 1
                    If strZeilen(i) = "" Then Continue For
                    Dim ci As New ContactItem
                    Dim strWerte() As String = strZeilen(i).Split(";"c)
                    For k As Integer = 0 To strFelder.Length - 1
                        If strWerte(k) <> "" Then CallByName(ci, strFelder(k), CallType.Let, strWerte(k))
                    Next
                    If ci.FullName = "" Then ci.FullName = Trim(ci.FirstName & " " & ci.LastName)
                    fldKontakte.Items.colItems.Add(ci)
                Next
                Dim fldStore As New MAPIFolder With {.Name = "Outlook"}
                fldStore.Folders.colFolders.Add(fldKontakte)
                Dim colStores As New Folders
                colStores.colFolders.Add(fldStore)
                Protokoll("Outlook.log", "Contacts " & strDatei & ": " & fldKontakte.Items.Count)
                Return colStores
            End Get
        End Property

        Public Sub Logon(Optional ByVal Profile As Object = Nothing, Optional ByVal Password As Object = Nothing, Optional ByVal ShowDialog As Boolean = False, Optional ByVal NewSession As Boolean = False)
        End Sub
    End Class

    Public Class Folders
        Implements IEnumerable
        Friend colFolders As New List(Of MAPIFolder)

        Default Public ReadOnly Property Item(ByVal Index As Integer) As MAPIFolder
            Get
                Return colFolders(Index - 1)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return colFolders.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return colFolders.GetEnumerator()
        End Function
    End Class

    Public Class MAPIFolder
        Public Name As String
        Public DefaultItemType As Integer
        Public Folders As New Folders
        Public Items As New Items
    End Class

    Public Class Items
        Implements IEnumerable
        Friend colItems As New List(Of ContactItem)

        Public ReadOnly Property Count As Integer
            Get
                Return colItems.Count
            End Get
        End Property

        ''' <summary>Sorts by the field in brackets, e.g. "[FullName]".</summary>
        Public Sub Sort(ByVal [Property] As String, Optional ByVal Descending As Boolean = False)
            Dim strFeld As String = [Property].Trim("["c, "]"c)
            colItems.Sort(Function(a, b) String.Compare(CStr(CallByName(a, strFeld, CallType.Get)), CStr(CallByName(b, strFeld, CallType.Get))) * IIf(Descending, -1, 1))
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return colItems.GetEnumerator()
        End Function
    End Class

    Public Class ContactItem
        Public FullName, FirstName, LastName, Title, CompanyName, Department, JobTitle, Birthday As String
        Public Email1Address, BusinessHomePage, MobileTelephoneNumber, BusinessTelephoneNumber, Business2TelephoneNumber, BusinessFaxNumber As String
        Public BusinessAddressStreet, BusinessAddressPostalCode, BusinessAddressCity, BusinessAddressCountry As String
        ''' <summary>2 male, 1 female, 0 not given.</summary>
        Public Gender As Integer
    End Class

    Public Class MailItem
        Public Subject, [To], CC, Body As String
        Public Attachments As New Attachments

        ''' <summary>Sends through the SMTP server of the settings.</summary>
        Public Sub Send()
            Dim msg As New Net.Mail.MailMessage()
            msg.From = New Net.Mail.MailAddress(Configuration.ConfigurationManager.AppSettings("OutlookAccount"))
            msg.To.Add(Replace([To], ";", ","))
            If CC <> "" Then msg.CC.Add(Replace(CC, ";", ","))
            msg.Subject = Subject
            msg.Body = Body
            For Each strDatei As String In Attachments.colDateien
                msg.Attachments.Add(New Net.Mail.Attachment(strDatei))
            Next
            Dim smtp As New Net.Mail.SmtpClient(Configuration.ConfigurationManager.AppSettings("SMTPHost"), CInt(Configuration.ConfigurationManager.AppSettings("SMTPPort")))
            smtp.Send(msg)
            msg.Dispose()
            Protokoll("Outlook.log", "Send To " & [To] & " CC " & CC & ": " & Subject)
        End Sub

        ''' <summary>Shows the mail to the user, who sends it: here it is recorded.</summary>
        Public Sub Display()
            Protokoll("Outlook.log", "Display mail To " & [To] & " CC " & CC & ": " & Subject & vbTab & Body & vbTab & String.Join(";", Attachments.colDateien))
        End Sub
    End Class

    Public Class Attachments
        Friend colDateien As New List(Of String)

        Public Sub Add(ByVal Source As String)
            colDateien.Add(Source)
        End Sub
    End Class

    Public Class AppointmentItem
        Public Start, [End] As Date
        Public AllDayEvent As Boolean
        Public Subject As String

        Public Sub Display()
            Protokoll("Outlook.log", "Display appointment " & Start & " - " & [End] & IIf(AllDayEvent, " all day", "") & ": " & Subject)
        End Sub
    End Class
End Namespace
