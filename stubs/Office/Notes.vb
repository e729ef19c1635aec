' Stand-in for Lotus Notes' automation object (ProgId Notes.NotesSession), with the members that
' frmEmail.SendNotesMail calls. It records each mail it is asked to send in Notes.log beside the program.
Namespace Stubs.Notes
    ''' <summary>
    ''' Unlike Notes, SEND only appends a line to Notes.log naming the database file, recipients,
    ''' copies, subject, body and attachment paths; GETDATABASE ignores Server, and OPENMAIL merely
    ''' sets IsOpen.
    ''' </summary>
    <ProgId("Notes.NotesSession")>
    Public Class NotesSession
        ''' <summary>The OS user stands for the Notes user.</summary>
        Public ReadOnly Property UserName As String
            Get
                Return Environment.UserName
            End Get
        End Property

        Public Function GETDATABASE(ByVal Server As String, ByVal FileName As String) As NotesDatabase
            Return New NotesDatabase With {.FileName = FileName}
        End Function
    End Class

    Public Class NotesDatabase
        Public FileName As String
        Public IsOpen As Boolean

        Public Sub OPENMAIL()
            IsOpen = True
        End Sub

        Public Function CREATEDOCUMENT() As NotesDocument
            Return New NotesDocument With {.strDatenbank = FileName}
        End Function
    End Class

    Public Class NotesDocument
        Public Form, SendTo, Subject, Body As String
        Public CopyTo As Object
        Public SAVEMESSAGEONSEND As Boolean
        Public PostedDate As Date
        Friend strDatenbank As String
        Friend colAnhaenge As New List(Of String)

        Public Function CREATERICHTEXTITEM(ByVal Name As String) As NotesRichTextItem
            Return New NotesRichTextItem With {.docMail = Me}
        End Function

        Public Sub SEND(ByVal AttachForm As Boolean, ByVal Recipients As Object)
            Protokoll("Notes.log", "Send " & strDatenbank & " To " & Recipients & " CC " & Join(CopyTo, ";") & ": " & Subject & vbTab & Body & vbTab & String.Join(";", colAnhaenge))
        End Sub
    End Class

    Public Class NotesRichTextItem
        Friend docMail As NotesDocument

        Public Function EMBEDOBJECT(ByVal [Type] As Integer, ByVal [Class] As String, ByVal Source As String, ByVal Name As String) As Object
            docMail.colAnhaenge.Add(Source)
            Return Source
        End Function
    End Class
End Namespace
