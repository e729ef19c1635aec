' Stand-in for Microsoft Word's automation object (ProgId Word.Application), with the members that the serial
' letter (frmKundeSuchen), the sales quote (frmQuoteSales), the sample labels (basGlobaleFunktionen.PrintSample,
' frmSample, frmSampleSuchen) and the spell check (basGlobaleFunktionen.SpellChecker) call. It keeps the typed
' text of the active document and records each request in Word.log beside the program; formatting is only kept.
Namespace Stubs.Word
    ''' <summary>
    ''' Each Documents.Add replaces ActiveDocument with an empty Document, and TypeText,
    ''' TypeParagraph, MoveRight and InsertBreak append to its text; unlike Word, nothing is laid
    ''' out, printed, shown or saved, and Quit, Close and CheckSpelling only write to Word.log.
    ''' </summary>
    <ProgId("Word.Application")>
    Public Class Application
        Public Visible As Boolean
        Public Documents As New Documents(Me)
        Public ActiveDocument As Document
        Public Selection As New Selection(Me)
        Public ActiveWindow As New Window

        Public Function CommandBars(ByVal strName As String) As CommandBar
            Return New CommandBar
        End Function

        Public Function CentimetersToPoints(ByVal Centimeters As Single) As Single
            Return Centimeters * 72 / 2.54
        End Function

        Public Sub Quit()
            Protokoll("Word.log", "Quit")
        End Sub
    End Class

    Public Class Documents
        Private appWord As Application

        Friend Sub New(ByVal app As Application)
            appWord = app
        End Sub

        Public Function Add(Optional ByVal Template As String = "") As Document
            Protokoll("Word.log", "Documents.Add " & Template)
            appWord.ActiveDocument = New Document
            Return appWord.ActiveDocument
        End Function
    End Class

    Public Class Document
        Public MailMerge As New MailMerge
        Public Shapes As New Shapes
        Friend sbText As New Text.StringBuilder
        Friend blnAlles As Boolean

        Public Function Bookmarks(ByVal strName As String) As Bookmark
            Return New Bookmark With {.strName = strName}
        End Function

        Public Sub CheckSpelling()
            Protokoll("Word.log", "CheckSpelling " & sbText.ToString)
        End Sub

        ''' <summary>Selects the whole document, so that a following Selection.Cut takes all of its text.</summary>
        Public Sub [Select]()
            blnAlles = True
        End Sub

        Public Sub Close(Optional ByVal SaveChanges As Integer = 0)
            Protokoll("Word.log", "Close")
        End Sub
    End Class

    Public Class Selection
        Public Font As New Font
        Public ParagraphFormat As New ParagraphFormat
        Public Paragraphs As New Paragraphs
        Public InlineShapes As New InlineShapes
        Public ShapeRange As New ShapeRange
        Private appWord As Application

        Friend Sub New(ByVal app As Application)
            appWord = app
        End Sub

        Public Sub TypeText(ByVal Text As String)
            appWord.ActiveDocument.sbText.Append(Text)
            Protokoll("Word.log", "TypeText " & Text)
        End Sub

        Public Sub TypeParagraph()
            appWord.ActiveDocument.sbText.Append(vbCrLf)
        End Sub

        ''' <summary>
        ''' Word moves the selection to the named item; here it is only logged, so the text typed
        ''' next still goes to the end.
        ''' </summary>
        Public Sub [GoTo](ByVal What As Integer, ByVal Name As String)
            Protokoll("Word.log", "GoTo " & Name)
        End Sub

        ''' <summary>
        ''' Word moves the insertion point; this stub ignores Unit and appends a tab to the text
        ''' instead.
        ''' </summary>
        Public Sub MoveRight(ByVal Unit As Integer)
            appWord.ActiveDocument.sbText.Append(vbTab)
        End Sub

        Public Sub EndKey(ByVal Unit As Integer)
        End Sub

        Public Sub InsertBreak(ByVal [Type] As Integer)
            appWord.ActiveDocument.sbText.Append(vbFormFeed)
            Protokoll("Word.log", "InsertBreak")
        End Sub

        Public Sub Collapse()
        End Sub

        ''' <summary>Inserts the clipboard's text.</summary>
        Public Sub Paste()
            ' Only the clipboard's text is pasted, where Word would also paste pictures or
            ' formatted content.
            TypeText(Windows.Forms.Clipboard.GetText())
        End Sub

        ''' <summary>After ActiveDocument.Select, moves the document's whole text to the clipboard.</summary>
        Public Sub Cut()
            If Not appWord.ActiveDocument.blnAlles Then Exit Sub
            Windows.Forms.Clipboard.SetDataObject(appWord.ActiveDocument.sbText.ToString)
            appWord.ActiveDocument.sbText.Clear()
        End Sub
    End Class

    Public Class MailMerge
        ''' <summary>
        ''' Word attaches the data source for the merge; here only its name is logged.
        ''' </summary>
        Public Sub OpenDataSource(ByVal Name As String, Optional ByVal ConfirmConversions As Boolean = False, Optional ByVal [ReadOnly] As Boolean = False,
                                  Optional ByVal LinkToSource As Boolean = True, Optional ByVal AddToRecentFiles As Boolean = False,
                                  Optional ByVal PasswordDocument As String = "", Optional ByVal PasswordTemplate As String = "",
                                  Optional ByVal WritePasswordDocument As String = "", Optional ByVal WritePasswordTemplate As String = "",
                                  Optional ByVal Revert As Boolean = False, Optional ByVal Format As Integer = 0, Optional ByVal Connection As String = "",
                                  Optional ByVal SQLStatement As String = "", Optional ByVal SQLStatement1 As String = "")
            Protokoll("Word.log", "MailMerge.OpenDataSource " & Name)
        End Sub
    End Class

    Public Class Bookmark
        Friend strName As String

        Public Sub [Select]()
            Protokoll("Word.log", "Bookmark " & strName)
        End Sub
    End Class

    Public Class Shapes
        ''' <summary>Returns the text box; the caller selects it and types into it through the Selection.</summary>
        Public Function AddTextbox(ByVal Orientation As Integer, ByVal Left As Single, ByVal Top As Single, ByVal Width As Single, ByVal Height As Single) As ShapeRange
            Protokoll("Word.log", "AddTextbox " & Left & " " & Top & " " & Width & " " & Height)
            Return New ShapeRange
        End Function
    End Class

    ''' <summary>Serves as shape, text frame and text range alike: Selection.ShapeRange.TextFrame.TextRange.Select().</summary>
    Public Class ShapeRange
        Public ReadOnly Property TextFrame As ShapeRange
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property TextRange As ShapeRange
            Get
                Return Me
            End Get
        End Property

        Public Sub [Select]()
        End Sub
    End Class

    Public Class InlineShapes
        Public Sub AddPicture(ByVal FileName As String, Optional ByVal LinkToFile As Boolean = False, Optional ByVal SaveWithDocument As Boolean = True)
            Protokoll("Word.log", "AddPicture " & FileName)
        End Sub
    End Class

    Public Class Paragraphs
        Public Sub Outdent()
        End Sub
    End Class

    Public Class Font
        Public Bold As Boolean
        Public Name As String
        Public ColorIndex, Underline As Integer
        Public Size As Single
    End Class

    Public Class ParagraphFormat
        Public LeftIndent, RightIndent, FirstLineIndent, SpaceBefore, SpaceAfter As Single
        Public SpaceBeforeAuto, SpaceAfterAuto, WidowControl, KeepWithNext, KeepTogether, PageBreakBefore, NoLineNumber, Hyphenation, MirrorIndents As Boolean
        Public LineSpacingRule, Alignment, OutlineLevel, TextboxTightWrap As Integer
        Public CharacterUnitLeftIndent, CharacterUnitRightIndent, CharacterUnitFirstLineIndent, LineUnitBefore, LineUnitAfter As Single
    End Class

    Public Class CommandBar
        Public Visible As Boolean
    End Class

    Public Class Window
        Public View As New View
    End Class

    Public Class View
        Public [Type] As Integer
    End Class
End Namespace
