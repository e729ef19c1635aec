' Collects the program's shared helpers in one module. Main creates and licenses the ListLabel
' report object, switches the UI culture to German and shows the main form modally. The conversion
' functions move values between database fields, form controls and SQL text, which is assembled by
' concatenation, with esc, TxtToDB, NumToDB and IDToDB producing the literals. Other helpers
' validate text boxes from Validating handlers, fill forms by control-name prefix, walk and delete
' address trees inside one transaction, count working days on a German holiday calendar, and
' export data as delimited text, Excel cells, Word labels, UBL invoice XML or Outlook mails.
' Module-level state is small: g_DezTrenn steers number conversion, and objMail is created once
' and reused for SMTP mail.
Imports combit.ListLabel11

Partial Module basGlobaleFunktionen

    Public Const C_TELFILENAME As String = "Tel.txt"
    ''' <summary>
    ''' Decimal separator read by CtoN and NumToDB. When it is ".", those functions treat "," as the
    ''' thousands separator; otherwise they treat "." as one.
    ''' </summary>
    Public g_DezTrenn As String
    ''' <summary>
    ''' Module-level, so the form Main creates stays reachable for the whole run.
    ''' </summary>
    Public frmMainForm As frmMain
    ''' <summary>
    ''' Shared mail client, created and connected on the first SendMailSMTP call and reused by later
    ''' ones.
    ''' </summary>
    Public objMail As clsMail

    ''' <summary>
    ''' The single-threaded apartment is required by the Clipboard calls in SpellChecker and suits
    ''' the late-bound COM automation used for Word, Excel and Outlook.
    ''' </summary>
    <STAThread()>
    Public Sub Main()

        ' Created and licensed before the main form exists.
        llaReport = New ListLabel
        llaReport.LicensingInfo = "<LICENSING_INFO>"
        ' Only the UI culture is set to German. CurrentCulture keeps the Windows setting, so
        ' Format, IsNumeric, IsDate and CDate follow the user's regional settings.
        System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("DE-de")
        frmMainForm = New frmMain()
        ' ShowDialog blocks until the main form closes, so when it returns Main ends and with it
        ' the application.
        frmMainForm.ShowDialog()

    End Sub

    ' Konvertierungsfunktionen
    Public Function mvs(ByVal varField As Object) As String
        ' DBNull and Nothing both become an empty string, so callers can test for "" without
        ' checking for nulls. Any other value goes through CType, which throws for values that
        ' have no string conversion.
        If TypeOf (varField) Is DBNull Then
            Return ""
        ElseIf varField Is Nothing Then
            Return ""
        Else
            Return CType(varField, String)
        End If
    End Function
    ''' <summary>
    ''' Empty, DBNull or Nothing give 0. Because of On Error Resume Next, a value that does not
    ''' convert to Double also ends the function with its default 0.
    ''' </summary>
    Public Function mvn(ByVal varField As Object) As Double
        On Error Resume Next
        If mvs(varField) = "" Then
            Return 0
        End If
        Return CType(varField, Double)
    End Function
    ''' <summary>
    ''' Reads characters 7 and 8 as a two-digit year and widens it to four digits: above 40 gives
    ''' 19xx, otherwise 20xx. "05.03.98" becomes "05.03.1998" and "05.03.25" becomes "05.03.2025".
    ''' Characters after the eighth are dropped before the conversion to DateTime. A conversion
    ''' error leaves the function with the default Date value.
    ''' </summary>
    Public Function mvd(ByVal varField As Object) As DateTime
        On Error Resume Next
        Return CType(IIf((CType(Mid(CType(varField, String), 7, 2), Integer) > 40), Left(CType(varField, String), 6) & CType(19, String) & Mid(CType(varField, String), 7, 2), Left(CType(varField, String), 6) & CType(20, String) & Mid(CType(varField, String), 7, 2)), DateTime)
    End Function

    ''' <summary>
    ''' DBNull maps to C_NULL; anything else becomes its trimmed text, converted to Double by the
    ''' return type. A failed conversion returns 0 because of On Error Resume Next.
    ''' </summary>
    Public Function NtoC(ByVal varField As Object) As Double
        On Error Resume Next
        Return IIf(TypeOf (varField) Is DBNull, C_NULL, Trim(varField))
    End Function
    ''' <summary>
    ''' Turns a number typed in the local format into a SQL numeric literal: first the thousands
    ''' separator is removed, then the decimal separator becomes a point. With g_DezTrenn = ",",
    ''' "1.234,56" becomes "1234,56" and then "1234.56". Doing the replacements the other way round
    ''' would strip the new decimal point again. C_NULL gives the literal Null.
    ''' </summary>
    Public Function CtoN(ByVal varField As Object) As String
        On Error Resume Next
        Dim Trenn As String
        If g_DezTrenn = "." Then
            Trenn = ","
        Else
            Trenn = "."
        End If
        Return IIf(varField = C_NULL, "Null", Replace(Replace(varField, Trenn, ""), g_DezTrenn, "."))
    End Function
    ''' <summary>
    ''' Wraps the value in single quotes for SQL without doubling quotes inside it; esc and TxtToDB
    ''' are the helpers that double them.
    ''' </summary>
    Public Function CtoNStr(ByVal varField As Object) As String
        On Error Resume Next
        Return IIf(varField = C_NULL, "Null", "'" & varField & "'")
    End Function
    ''' <summary>
    ''' Used by ClToTab for txt controls, so a C_NULL value shows as an empty box.
    ''' </summary>
    Public Function CtoT(ByVal varField As Object) As String
        On Error Resume Next
        Return IIf(varField = C_NULL, "", varField)
    End Function
    ''' <summary>
    ''' Converts to Double before formatting, giving two decimals with the group separators of the
    ''' current culture. C_NULL gives an empty string; a value that cannot convert makes the error
    ''' handler return Nothing.
    ''' </summary>
    Public Function CtoCurrency(ByVal varField As Object) As String
        On Error Resume Next
        Return IIf(varField = C_NULL, "", Format(CType(varField, Double), "#,##0.00"))
    End Function
    ''' <summary>
    ''' Any value that converts to True, such as a checked state or a non-zero number, gives "1";
    ''' everything else gives "0".
    ''' </summary>
    Public Function CheckToJN(ByVal intValue As Object) As String
        On Error Resume Next
        Return IIf(intValue, "1", "0")
    End Function
    ''' <summary>
    ''' Only the exact text "0" is False; an empty string or any other text counts as True.
    ''' </summary>
    Public Function JNToCheck(ByVal strValue As String) As Boolean
        On Error Resume Next
        Return IIf(strValue = "0", False, True)
    End Function

    ''' <summary>
    ''' Inserts a slash after the first four characters: "202403" becomes "2024/03".
    ''' </summary>
    Public Function MToT(ByVal strMonat As String) As String
        On Error Resume Next
        Return Left(strMonat, 4) & "/" + Right(strMonat, 2)
    End Function

    ' Konvertiert in SQL Code
    Public Function TxtToDB(ByVal varField As Object) As String
        ' Builds a SQL string literal. DBNull, Nothing and an empty string give NULL. Single
        ' quotes inside are doubled, so "it's" becomes 'it''s'. DateTime values are quoted in the
        ' text form of the current culture, so the database has to read that format.
        On Error Resume Next
        If TypeOf (varField) Is DBNull Then
            Return "Null"
        ElseIf varField Is Nothing Then
            Return "Null"
        ElseIf TypeOf (varField) Is DateTime Then
            Return "'" & varField.ToString & "'"
        Else
            Return IIf(varField = "", "NULL", "'" & Replace(varField.ToString, "'", "''") & "'")
        End If
    End Function
    ''' <summary>
    ''' Uses the same separator handling as CtoN but keys on DBNull and the empty string instead of
    ''' C_NULL. With g_DezTrenn = ",", "12,5" becomes the unquoted 12.5. A value that is not a
    ''' string is first turned into text in the current culture before the separators are replaced.
    ''' </summary>
    Public Function NumToDB(ByVal varField As Object) As String
        On Error Resume Next
        Dim Trenn As String
        If TypeOf (varField) Is DBNull Then
            Return "Null"
        Else
            If g_DezTrenn = "." Then
                Trenn = ","
            Else
                Trenn = "."
            End If
            Return IIf(CType(varField, String) = "", "NULL", Replace(Replace(varField, Trenn, ""), g_DezTrenn, "."))
        End If
    End Function
    ''' <summary>
    ''' Foreign-key helper: empty text, "0" and "-1" all become NULL; other values are trimmed and
    ''' returned unquoted.
    ''' </summary>
    Public Function IDToDB(ByVal varField As Object) As String
        On Error Resume Next
        If TypeOf (varField) Is DBNull Then
            Return "NULL"
        End If
        Dim tmpValue As String = CType(varField, String)
        If tmpValue = "" Then
            Return "NULL"
        ElseIf tmpValue = "-1" Then
            Return "NULL"
        ElseIf tmpValue = "0" Then
            Return "NULL"
        Else
            Return Trim(tmpValue)
        End If
    End Function
    ''' <summary>
    ''' Bit literal for SQL: True gives 1, False gives 0.
    ''' </summary>
    Public Function ChkToDB(ByVal blnValue As Boolean) As String
        On Error Resume Next
        Return IIf(blnValue, "1", "0")
    End Function

    ' Format ohne Sonderzeichen
    Public Function CtoFormat(ByVal varField As Object) As String
        ' Unlike CtoCurrency, hands the value to Format as it is, without first converting it to
        ' Double.
        On Error Resume Next
        Return IIf(varField = C_NULL, "", Format(varField, "#,##0.00"))
    End Function

    ''' <summary>
    ''' Copies the values of a data object into a form by control name. It visits top-level controls
    ''' and the controls directly on each TabPage; controls inside a GroupBox or a deeper container
    ''' are not reached. clsClass is late bound and must expose m_dicVariables with a contains
    ''' method and an indexer.
    ''' </summary>
    Public Sub ClassToForm(frmForm As Form, clsClass As Object)

        Dim objControl As Control

        For Each objControl In frmForm.Controls
            ClToTab(objControl, clsClass)
            If TypeOf objControl Is TabControl Then
                For Each tb As TabPage In CType(objControl, TabControl).TabPages
                    For Each tbC As Control In tb.Controls
                        ClToTab(tbC, clsClass)
                    Next tbC
                Next tb
            End If
        Next objControl

    End Sub

    ''' <summary>
    ''' A control name is a three-letter prefix plus a key of m_dicVariables. txtName fills a text
    ''' box through CtoT, txCBetrag goes through CtoCurrency, and chkAktiv sets Checked. Combo boxes
    ''' use the key with "_ID" appended: cboKunde reads Kunde_ID and selects the item with that
    ''' value, or clears the selection when the value is C_NULL.
    ''' </summary>
    Private Sub ClToTab(objControl As Control, clsClass As Object)

        If clsClass.m_dicVariables.contains(Right(objControl.Name, Len(objControl.Name) - 3)) Then
            Select Case Left(objControl.Name, 3)
                Case "txt"
                    objControl.Text = CtoT(clsClass.m_dicVariables(Right(objControl.Name, Len(objControl.Name) - 3)))
                Case "txC"
                    objControl.Text = CtoCurrency(clsClass.m_dicVariables(Right(objControl.Name, Len(objControl.Name) - 3)))
                ' Combo boxes get nothing here; the _ID block below sets them.
                Case "cbo"
                Case "chk"
                    CType(objControl, CheckBox).Checked = clsClass.m_dicVariables(Right(objControl.Name, Len(objControl.Name) - 3))
            End Select
        End If
        ' Checked independently of the block above, so a key and its _ID variant can both exist;
        ' only cbo controls use the _ID value.
        If clsClass.m_dicVariables.contains(Right(objControl.Name, Len(objControl.Name) - 3) & "_ID") Then
            If Left(objControl.Name, 3) = "cbo" Then
                ' Mid(name, 4) yields the same key as Right(name, Len - 3) above: everything after
                ' the prefix.
                If clsClass.m_dicVariables(Mid(objControl.Name, 4) & "_ID") = C_NULL Then
                    CType(objControl, ComboBox).SelectedIndex = -1
                Else
                    CType(objControl, ComboBox).SelectedValue = clsClass.m_dicVariables(Mid(objControl.Name, 4) & "_ID")
                End If
            End If
        End If

    End Sub

    ' Formatüberprüfungen
    Public Function blnNumeric(ByVal txtBox As TextBox, ByVal e As System.ComponentModel.CancelEventArgs) As Boolean
        ' An empty box passes. IsNumeric follows the current culture, so whether "1,5" or "1.5" is
        ' accepted depends on the user's regional settings.
        Dim blnReturn As Boolean = True
        ' Wenn der Input nicht numerisch ist
        If (txtBox.Text <> "") And (Not (IsNumeric(txtBox.Text))) Then
            ' selektiere die Eingabe
            txtBox.SelectAll()
            ' zeige diese Nachricht
            MsgBox("Input error! Numbers only!")
            ' setzt das Cancel flag
            ' Damit der Focus der Box nicht verloren geht
            e.Cancel = True
            blnReturn = False
        End If
        Return blnReturn
    End Function
    Public Function blnCurrency(ByVal txtBox As TextBox, ByVal e As System.ComponentModel.CancelEventArgs) As Boolean
        ' Prüft die Eingabe auf die Währung

        If txtBox.Text = "" Then Return True
        ' Reuses blnNumeric, so a failure also sets e.Cancel and shows its message; only valid
        ' text is rewritten.
        blnCurrency = blnNumeric(txtBox, e)
        If blnCurrency Then
            ' Rewrites the box to two decimals with grouping; under German settings "1234,5"
            ' becomes "1.234,50".
            txtBox.Text = Format(CType(txtBox.Text, Double), "#,##0.00")
        End If
    End Function
    Public Function blnDate(ByVal txtBox As TextBox, ByVal e As System.ComponentModel.CancelEventArgs) As Boolean
        ' Diese Funktion kann als Event-Rutine von einem der Datumsfelder aufgerufen werden.
        Dim blnReturn As Boolean = True
        ' überprüft, ob das Datumsformat ddmmyy angegeben wurde
        If (Len((txtBox.Text)) = 6) And (InStr(txtBox.Text, ".") = 0) And (InStr(txtBox.Text, "/") = 0) Then ' Fall 020805 - 020807
            ' The century is fixed to 20, so "020805" becomes "02.08.2005". The result is then
            ' checked with IsDate like any other input, and an empty box passes.
            txtBox.Text = Mid(txtBox.Text, 1, 2) + "." + Mid(txtBox.Text, 3, 2) + ".20" + Mid(txtBox.Text, 5, 2)
        End If
        ' Prüft auf Data Format
        If (txtBox.Text <> "") And (Not (IsDate(txtBox.Text))) Then
            txtBox.SelectAll()
            MsgBox("Input error! Date only")
            e.Cancel = True
            blnReturn = False
        End If
        Return blnReturn
    End Function
    Public Function blnTime(ByVal txtBox As TextBox, ByVal e As System.ComponentModel.CancelEventArgs) As Boolean
        ' Diese Funktion kann als Event-Rutine von einem der Zeitfelder aufgerufen werden.
        ' Überprüft die mögliche Eingabe

        Dim blnReturn As Boolean = True
        ' Wenn eine Nummer mit einer Länge von eins eingegeben wurde, füge 0 an den Anfang
        ' Wenn eine Nummer mit einer Länge von zwei eingegeben wurde, füge 00 an den Anfang
        If (Len(txtBox.Text) = 1) Then
            ' The steps below run in order, each on the result of the one before: "9" becomes
            ' "09:00".
            txtBox.Text = "0" + Mid(txtBox.Text, 1, 1) + ":00"
        End If
        If (Len(txtBox.Text) = 2) Then
            ' "14" becomes "14:00".
            txtBox.Text = Mid(txtBox.Text, 1, 2) + ":00"
        End If
        If (Mid(txtBox.Text, 2, 1) = ":") Then
            ' A one-digit hour before the colon gets a leading zero: "9:30" becomes "09:30".
            txtBox.Text = "0" + txtBox.Text
        End If
        If (Len(txtBox.Text) = 4) Then
            ' Four digits are split into hours and minutes: "0930" becomes "09:30".
            txtBox.Text = Mid(txtBox.Text, 1, 2) + ":" + Mid(txtBox.Text, 3, 2)
        End If
        ' Wenn die Zeitbasis nicht korrekt (hh:mm) implementiert ist, dann springe die Box an und lasse
        ' dazwischen nichts durchkommen.
        If Not ((txtBox.Text Like "##:##") AndAlso (CDbl(Left(txtBox.Text, 2)) <= 24) AndAlso (CDbl(Right(txtBox.Text, 2)) < 60)) Then
            ' Unlike blnDate, an empty box fails here, because it matches none of the steps above
            ' and not the ##:## pattern. AndAlso keeps CDbl from running on text that did not
            ' match. Hours 00 to 24 and minutes 00 to 59 pass.
            txtBox.SelectAll()
            MsgBox("Input error! Time only")
            e.Cancel = True
            blnReturn = False
        End If
        Return blnReturn
    End Function

    Public Function intGetStatusID(ByVal strStatus As String) As Integer
        ' Looks the status up by its exact text; esc doubles quotes so the name can sit inside the
        ' literal. The result is what GetWert returns, converted to Integer.
        Return GetWert("Select Id from T_Status where Status='" & esc(strStatus) & "'")
    End Function

    ''' <summary>
    ''' Searches by exact name among the form's top-level controls and one level into each GroupBox
    ''' and TabPage. The first match in collection order wins, deeper nesting is not searched, and
    ''' Nothing comes back when no control matches.
    ''' </summary>
    Public Function objGetControl(frmForm As Form, strName As String) As Control

        For Each objControl As Control In frmForm.Controls
            If objControl.Name = strName Then Return objControl
            If TypeOf objControl Is GroupBox Then
                For Each objControl2 As Control In CType(objControl, GroupBox).Controls
                    If objControl2.Name = strName Then Return objControl2
                Next objControl2
            ElseIf TypeOf objControl Is TabControl Then
                For Each objTab As TabPage In CType(objControl, TabControl).TabPages
                    For Each objControl2 As Control In objTab.Controls
                        If objControl2.Name = strName Then Return objControl2
                    Next objControl2
                Next objTab
            End If
        Next objControl

        Return Nothing

    End Function

    ''' <summary>
    ''' Builds a comma-separated list of an address ID and the IDs of all addresses below it,
    ''' following Main_ID depth-first. If 5 has children 7 and 9, and 7 has child 12, the result is
    ''' "5,7,12,9", with children in the order the query returns them. One query runs per address in
    ''' the tree.
    ''' </summary>
    Public Function strGetChild(ByVal intID As Integer) As String
        Dim dtsChilds As DataSet
        Dim drwChild As DataRow
        Dim strReturn As String
        strReturn = CType(intID, String)
        dtsChilds = GetDataSet("select ID from T_Adresse where Main_ID = " & intID)
        For Each drwChild In dtsChilds.Tables(0).Rows
            strReturn = strReturn & "," & strGetChild(CType(drwChild(0), Integer))
        Next
        Return strReturn
    End Function

    ''' <summary>
    ''' Uses the assembly location rather than the working directory, so the result does not depend
    ''' on where the program was started from.
    ''' </summary>
    Public Function strGetAppPath() As String
        Dim strPath As String = System.Reflection.Assembly.GetExecutingAssembly().Location()
        ' Folder of the running executable, without a trailing separator.
        Return System.IO.Path.GetDirectoryName(strPath)
    End Function

    ''' <summary>
    ''' Maps the Windows logon name from Environment.UserName to the user's ID in T_User.
    ''' </summary>
    Public Function intGetUserID() As Integer
        Return GetWert("Select ID from T_User where sysname='" & esc(Environment.UserName) & "'")
    End Function

    ''' <summary>
    ''' Writes a query result as delimited text. The first line holds the quoted column names; each
    ''' following line holds one row, with String values quoted and other values in their default
    ''' text form. Every field, the last one included, is followed by the separator. An existing
    ''' file is overwritten.
    ''' </summary>
    Public Function ExportText(ByVal strSQL As String, ByVal strFilename As String, Optional ByVal strTrennzeichen As String = ";") As Integer
        Dim dtsExp As New DataSet
        Dim drwExp As DataRow
        Dim objCol As DataColumn
        Dim intI As Integer
        Dim strLine As String = ""
        ' Encoding.Unicode is UTF-16 little-endian, and the writer starts the file with a byte
        ' order mark.
        Dim ioStream As New System.IO.StreamWriter(strFilename, False, System.Text.Encoding.Unicode)

        dtsExp = GetDataSet(strSQL)
        For Each objCol In dtsExp.Tables(0).Columns
            strLine = strLine + """" + objCol.ColumnName + """" + strTrennzeichen
        Next
        ioStream.WriteLine(strLine)
        strLine = ""

        For Each drwExp In dtsExp.Tables(0).Rows
            For intI = 0 To drwExp.ItemArray.Length - 1
                strLine = strLine & IIf(TypeOf (drwExp(intI)) Is String, Chr(34) & drwExp(intI) & Chr(34), drwExp(intI)) & strTrennzeichen
            Next intI
            ioStream.WriteLine(strLine)
            strLine = ""
        Next drwExp

        ioStream.Close()
        ' After a completed For loop, intI is one past its last value. So this is the column count
        ' when at least one row was written (three columns give 3), and 0 for an empty result.
        Return intI
    End Function

    ''' <summary>
    ''' Deletes an address, its whole subtree of child addresses and their dependent rows. Recursive
    ''' calls pass True and only report success, so the outermost call alone commits or rolls back,
    ''' and True comes back only after a commit.
    ''' </summary>
    Public Function DeleteAdre(ByVal intID As Integer, Optional ByVal blnUnteradresse As Boolean = False) As Boolean
        Dim blnReturn As Boolean
        Dim intRef As Integer
        ' The connection holds one transaction: a child address is deleted inside its parent's.
        If Not blnUnteradresse Then BeginTransaction()
        ' Enfernt alle Child-Adressen
        intRef = GetWert("select ID from T_Adresse where Main_ID = " & intID)
        ' Children are fetched one at a time and the query is repeated after each delete, because
        ' the deleted child no longer matches. The loop ends when GetWert gives 0.
        While intRef <> 0
            If Not DeleteAdre(intRef, True) Then
                If Not blnUnteradresse Then RollbackTransaction()
                ' Exit Function leaves the result at its default False, which the calling parent
                ' treats as failure.
                Exit Function
            End If
            intRef = GetWert("select ID from T_Adresse where Main_ID = " & intID)
        End While
        ' Dependent rows go first and the address row last. And does not short-circuit, so every
        ' statement runs even after one fails, and blnReturn records whether all of them
        ' succeeded.
        blnReturn = ExecuteSQL("Delete from T_Maillog where Adre_ID=" & intID, 30)
        blnReturn = blnReturn And ExecuteSQL("Delete from T_Notiz where Adre_ID=" & intID, 30)
        blnReturn = blnReturn And ExecuteSQL("Delete from T_Dokument where Adre_ID=" & intID, 30)
        blnReturn = blnReturn And ExecuteSQL("Delete from T_Adre_Mast where Adre_ID=" & intID, 30)
        blnReturn = blnReturn And ExecuteSQL("Delete from T_Adre_Log where Adre_ID=" & intID, 30)
        blnReturn = blnReturn And ExecuteSQL("Delete from T_Adresse where ID=" & intID, 30)
        ' A child call never commits; the decision is left to the outermost call.
        If blnUnteradresse Then Return blnReturn
        If blnReturn Then
            CommitTransaction()
            Return True
        Else
            RollbackTransaction()
            Return False
        End If

    End Function

    ''' <summary>
    ''' Writes a query result into the active sheet of a late-bound Excel application, starting at
    ''' intXLRow: a header row of column names, then one row per record. It returns the next free
    ''' row; starting at 1 with three records puts the header in row 1, data in rows 2 to 4, and
    ''' returns 5. On any error the message box appears and the function returns 0.
    ''' </summary>
    Public Function ExpSQLExcel(ByVal objExcel As Object, ByVal strSQL As String, ByVal intXLRow As Integer) As Integer
        ' Ausgabe der Information eines DataSets in eine Excel-Datei
        ' objExcel muss eine offene Excel Application sein

        Dim intXLCol As Integer
        Dim intI As Integer
        Dim datSet As DataSet
        Dim XLRow As DataRow
        Dim Col As DataColumn
        datSet = New DataSet
        ' Die Fehlerbehandlung an heißt
        ' Dabei wird der Anweisungszelger auf des hinter das mit 
        ' Marke: bezeichnete Verarbeitungsblock gesetzt
        ' Der Ablauf der Verarbeitung wird dabei nicht unterbrochen
        On Error GoTo verboten
        datSet = GetDataSet(strSQL)
        ' The header is written only when there are rows; intXLCol then holds the column count
        ' used by the data loop below.
        If datSet.Tables(0).Rows.Count Then
            For Each Col In datSet.Tables(0).Columns
                intXLCol = intXLCol + 1
                'spaltenueberschrift
                objExcel.Cells(intXLRow, intXLCol).Value = Col.ToString
            Next Col
            intXLRow = intXLRow + 1
        End If
        For Each XLRow In datSet.Tables(0).Rows
            For intI = 0 To intXLCol - 1
                ' A value starting with "0" gets an apostrophe prefix, so Excel stores it as text
                ' and keeps the leading zero ("01234" would otherwise become 1234). DBNull becomes
                ' an empty cell through mvs.
                objExcel.Cells(intXLRow, intI + 1).Value = IIf(Left(mvs(XLRow(intI)), 1) = "0", "'", "") & mvs(XLRow(intI))
            Next intI
            intXLRow = intXLRow + 1
        Next XLRow
        ' Normal exit; without this Return, control would fall into the error label.
        Return intXLRow
verboten:
        MsgBox("Fehler bei Excel Export")
        Exit Function
    End Function

    ''' <summary>
    ''' Doubles single quotes so the text can sit inside a SQL string literal: "it's" becomes
    ''' "it''s". The surrounding quotes are left to the caller.
    ''' </summary>
    Public Function esc(ByVal strIn As String) As String
        Return Replace(strIn, "'", "''")
    End Function

    ''' <summary>
    ''' Runs text through Word's spelling dialog by a clipboard round trip. The text is pasted into
    ''' a new hidden document, CheckSpelling shows the dialog, and then the whole document is cut
    ''' and read back as plain text. The previous clipboard content is replaced. The result is
    ''' Nothing when an error occurs or no text comes back.
    ''' </summary>
    Public Function SpellChecker(ByVal strIn As String) As String
        Dim appWord As Object = Nothing
        Dim dao As IDataObject
        Dim strReturn As String

        ' Diese Prozedur lässt den String durch Word-Spellchecking laufen.
        Try
            ' ... Eine neue Word-Instanz erzeugen, Befehl: Word.Application
            appWord = CreateObject("Word.Application", "")
            ' ... Unsichtbar machen
            appWord.Visible = False
            ' ... Neues Dokument erstellen, Befehl: Documents.Add
            appWord.Documents.Add()
            ' Kopiert den Text in die Zwischenablage
            Clipboard.SetDataObject(strIn)
            ' Fügt den Text ins Dokument ein, Befehl appWord.paste
            appWord.Selection.Paste()
            ' Rechtschreibung prüfen, Befehl appWord.ActiveDocument.CheckSpelling
            appWord.ActiveDocument.CheckSpelling()
            appWord.Visible = False
            ' Dokument markieren, Befehl: Selection.WholeStory
            appWord.ActiveDocument.Select()
            ' verbessertes Dokument in Zwischenablage kopieren, Befehl: cut
            appWord.Selection.Cut()
            ' In Zwischenablage überprüfung
            ' Dafür wird der Pfad DataObjekt verwendet
            dao = Clipboard.GetDataObject()
            ' Überprüfung, ob etwas in der Zwischenablage ist
            If dao.GetDataPresent(DataFormats.Text) Then
                strReturn = dao.GetData(DataFormats.Text)
            End If

        Catch ex As Exception
            ' Fehleranzeige
            MsgBox(ex.Message)
        Finally
            ' Dokument schliessen
            If Not appWord Is Nothing Then
                ' Closes the scratch document without saving, so no file is left behind.
                appWord.ActiveDocument.Close(SaveChanges:=0)
                ' Word beenden
                appWord.Quit()
            End If
            appWord = Nothing
        End Try
        Return strReturn
    End Function

    ''' <summary>
    ''' Turns carriage return, line feed and backspace into spaces and trims the ends. When len is
    ''' positive, it then cuts the text to len characters: "ab" CR LF "cd" becomes "ab  cd", and
    ''' with len = 3 it becomes "ab ". Trimming happens before the cut, so a cut result can end in a
    ''' space.
    ''' </summary>
    Public Function strClearTrim(strIn As String, Optional len As Integer = 0) As String

        strIn = Replace(strIn, Chr(13), " ")
        strIn = Replace(strIn, Chr(10), " ")
        strIn = Replace(strIn, Chr(8), " ")
        strIn = Trim(strIn)
        If len > 0 And strIn.Length > len Then
            strIn = strIn.Substring(0, len)
        End If
        Return strIn
    End Function

    ''' <summary>
    ''' The first call creates the shared objMail and connects it with the given list box for
    ''' logging; later calls only reopen the log on the list box passed in. The log is closed after
    ''' every send, and the result is what Send_EMail returns.
    ''' </summary>
    Public Function SendMailSMTP(lstLog As ListBox, strAbsender As String, strDisplayName As String, _
                 strMailAdr As String, strSubject As String, _
                 strMailText As String, Optional strFileToAttach As String = "", Optional strMailCC As String = "") As Boolean

        If IsNothing(objMail) Then
            objMail = New clsMail
            objMail.Connect(lstLog)
        Else
            objMail.OpenLog(lstLog)
        End If

        SendMailSMTP = objMail.Send_EMail(strAbsender, strDisplayName, strMailAdr, strSubject, strMailText, strFileToAttach, strMailCC)

        objMail.CloseLog()

    End Function

    ''' <summary>
    ''' Rows are counted from table 0 of the grid's DataSet source. The cell in column intSpalte is
    ''' compared with True, and column 0 supplies the ID. With IDs 4 and 9 checked the result is "4,
    ''' 9"; with none checked it is empty.
    ''' </summary>
    Public Function strGetSelIDs(grdIn As DataGrid, intSpalte As Integer) As String
        ' liest aus dem übergebenen Grid alle ID's aus der übergebenen Spalte aus, wenn der Check gesetzt ist
        Dim strReturn As String
        Dim intI As Integer
        strReturn = ""
        For intI = 0 To CType(grdIn.DataSource, DataSet).Tables(0).Rows.Count - 1
            If grdIn.Item(intI, intSpalte) = True Then
                strReturn = strReturn & grdIn.Item(intI, 0) & ", "
            End If
        Next
        ' Removes the separator after the last ID.
        If Right(strReturn, 2) = ", " Then strReturn = Left(strReturn, Len(strReturn) - 2)
        Return strReturn
    End Function

    ''' <summary>
    ''' True when parameter DBWa holds a date that is not in the future. The text is parsed with
    ''' German culture settings whatever the thread culture is.
    ''' </summary>
    Public Function blnWartung() As Boolean

        On Error Resume Next
        Dim de As New System.Globalization.CultureInfo("de-DE", True)
        blnWartung = False
        ' Auslesen der Wartungszeit

        ' An empty or unreadable date is no maintenance (an error inside the If would go on in its body).
        Dim datWartung As Date
        If Date.TryParse(strGetParameter("DBWa"), de, Globalization.DateTimeStyles.None, datWartung) AndAlso datWartung <= Now() Then
            blnWartung = True
            Exit Function
        End If
        blnWartung = False

    End Function

    ''' <summary>
    ''' Busy-waits on the system clock. The calling thread keeps running the empty loop, so on the
    ''' UI thread the form neither repaints nor reacts until intSec seconds have passed. Zero or a
    ''' negative value returns at once.
    ''' </summary>
    Public Sub WaitSec(ByVal intSec As Integer)
        'warten
        Dim datStart As DateTime
        datStart = Now()
        Do Until Now() >= datStart.AddSeconds(intSec)
        Loop
    End Sub

    ''' <summary>
    ''' Derives the order of day, month and year from the current culture's short date pattern,
    ''' taking each letter once at its first appearance: "dd.MM.yyyy" gives "dmy" and "M/d/yyyy"
    ''' gives "mdy". The pattern is lower-cased first, so M and m count alike.
    ''' </summary>
    Public Function strDateFormatSQL() As String

        ' siehe http://www.ms-office-forum.net/forum/showpost.php?p=156289&postcount=12
        Dim blnClearD, blnClearM, blnClearY As Boolean
        Dim intI As Integer
        Dim strTmp As String
        Dim strReturn As String
        blnClearD = False
        blnClearM = False
        blnClearY = False
        strReturn = ""
        strTmp = System.Threading.Thread.CurrentThread.CurrentCulture.DateTimeFormat.ShortDatePattern.ToLower
        For intI = 1 To Len(strTmp) - 1
            If Mid(strTmp, intI, 1) = "d" And Not blnClearD Then
                strReturn = strReturn & "d"
                blnClearD = True
            End If
            If Mid(strTmp, intI, 1) = "m" And Not blnClearM Then
                strReturn = strReturn & "m"
                blnClearM = True
            End If
            If Mid(strTmp, intI, 1) = "y" And Not blnClearY Then
                strReturn = strReturn & "y"
                blnClearY = True
            End If
        Next intI
        Return strReturn
    End Function

    ''' <summary>
    ''' Keeps only the characters 0 to 9, in their order: "A-12/3b" becomes "123".
    ''' </summary>
    Public Function GetOnlyNum(ByVal strIn As String) As String
        ' erstellt einen String aus den Ziffern des Übergabeparameters
        Dim intI As Integer
        Dim strReturn As String = ""
        For intI = 0 To Len(strIn) - 1
            If strIn.Substring(intI, 1) >= "0" And strIn.Substring(intI, 1) <= "9" Then
                strReturn = strReturn & strIn.Substring(intI, 1)
            End If
        Next intI
        Return strReturn
    End Function

    ' Sucht in der "strIn" nach "strSearch" und gibt die Häufigkeit zurück
    Public Function intCountStr(ByVal strIn As String, ByVal strSearch As String) As Integer
        ' Suchen der Subtrings
        Dim intPos As Integer = strIn.IndexOf(strSearch)
        ' Counts non-overlapping matches, because the next search starts after the end of the
        ' previous match: "aa" in "aaaa" counts 2. The result is the function's implicit return
        ' variable, which starts at 0.
        Do While intPos <> -1
            intCountStr += 1
            intPos = strIn.IndexOf(strSearch, intPos + strSearch.Length)
        Loop
    End Function

    ''' <summary>
    ''' The loop runs from 0 to intI inclusive, so the result holds intI + 1 copies: strDupl("ab",
    ''' 2) gives "ababab", and intI = 0 gives one copy.
    ''' </summary>
    Public Function strDupl(ByVal strIn As String, ByVal intI As Integer) As String
        ' vervielfältigt den String strIn, so lange wie i
        Dim strReturn As String = ""
        Dim intI2 As Integer
        For intI2 = 0 To intI
            strReturn = strReturn & strIn
        Next intI2
        Return strReturn
    End Function

    ''' <summary>
    ''' Long and short user names come from the same T_User row, matched by Windows logon name.
    ''' </summary>
    Public Function strGetUserName() As String
        Return GetWert("Select UserLong from T_User where sysname='" & esc(Environment.UserName) & "'")
    End Function

    Public Function strGetUserNameShort() As String
        Return GetWert("Select UserShort from T_User where sysname='" & esc(Environment.UserName) & "'")
    End Function

    ''' <summary>
    ''' Executes dbo.GetNewNum with the current user's ID as its argument and returns the single
    ''' value it produces as text.
    ''' </summary>
    Public Function strGetNewNum() As String
        Return GetWert("dbo.GetNewNum " & intGetUserID)
    End Function

    ''' <summary>
    ''' Looks only for public methods, static or instance, whose name equals strFkt; the match is
    ''' done by DelegateToSearchCriteria. Any exception, such as f being Nothing, ends in False.
    ''' </summary>
    Function MethodExists(ByVal f As Object, ByVal strFkt As String) As Boolean
        ' prüft ob die übergebene Klasse eine Funktion mit dem Namen "strFkt", bzw. eine Property besitzt

        Dim members() As System.Reflection.MemberInfo

        Try
            ' FindMembers returns an array of MemberInfo's that
            ' satisfy the specified filter.  In this case we pass
            ' in DelegateToSearchCriteria as the filter delegate
            ' and the value of GetMethod as the filter criteria...
            members = f.GetType().FindMembers( _
                System.Reflection.MemberTypes.Method, _
                Reflection.BindingFlags.Instance + _
                Reflection.BindingFlags.Static + _
                Reflection.BindingFlags.Public, _
                AddressOf DelegateToSearchCriteria, _
                 strFkt)

            ' If we find a member, then great!
            If members.Length > 0 Then
                Return True
            End If

        Catch ex As Exception
            ' Do nothing in an error occurs.
        End Try

        ' Return False if an error occurred or the method
        ' was not found.
        Return False
    End Function

    ' This is the custom filtering delegate that is
    ' used with the FindMembers function (above)...
    Function DelegateToSearchCriteria(ByVal objMemberInfo As _
      System.Reflection.MemberInfo, ByVal objSearch As _
      Object) As Boolean
        ' Compares the member name with the criterion passed as the last argument of FindMembers,
        ' both as strings.
        If objMemberInfo.Name.ToString() = objSearch.ToString Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Calls a public parameterless method by name and returns its result. An unknown name raises
    ''' an exception here; MethodExists can rule that out beforehand.
    ''' </summary>
    Public Function MethodInvoke(ByVal f As Object, ByVal strFkt As String) As Object
        ' führt die Methode "strFkt" der Classe aus um den Wert zu erhalten
        Return f.GetType().InvokeMember( _
                    strFkt, _
                    Reflection.BindingFlags.InvokeMethod, _
                    Nothing, _
                    f, _
                    New Object() {})
    End Function

    ''' <summary>
    ''' Checks only the form's top-level controls, so a save button inside a panel, GroupBox or
    ''' TabPage is not found and gives False.
    ''' </summary>
    Public Function btnSaveEnabled(f As Form) As Boolean
        ' gibt true zurueck wenn der Speicher button in der Form vorhanden und aktiviert ist
        For Each c As Control In f.Controls
            If (c.Name = "btnSpeichern" Or c.Name = "btnSave") And c.Enabled Then Return True
        Next c
        Return False
    End Function

    ''' <summary>
    ''' Steps one calendar day at a time in the direction of intTage and counts only the days
    ''' arbeitstag accepts; the start date itself never counts. From a Friday, +1 passes Saturday
    ''' and Sunday and returns Monday; -1 from a Monday returns the Friday before; 0 returns dat
    ''' unchanged.
    ''' </summary>
    Function AddWorkDays(dat As Date, intTage As Integer) As Date
        ' gibt ein datum zurueck, welches intTage arbeitstage nach dem übergebenen Datum liegt

        Dim count As Integer = 0
        Dim sign As Integer = IIf(intTage > 0, 1, -1)

        If intTage = 0 Then Return dat

        Do While (count <> Math.Abs(intTage))
            dat = dat.AddDays(sign)
            If arbeitstag(dat) Then count += 1
        Loop

        Return dat
    End Function

    ''' <summary>
    ''' A working day is Monday to Friday except the nationwide German holidays: New Year, 1 May,
    ''' 3 October, 25 and 26 December, and Good Friday, Easter Monday, Ascension Day and Whit
    ''' Monday, which follow Easter Sunday.
    ''' </summary>
    Public Function arbeitstag(ByVal dat As Date) As Boolean
        ' gibt true zurueck, wenn dat kein Wochenende und kein Feiertag ist
        If dat.DayOfWeek = DayOfWeek.Saturday Or dat.DayOfWeek = DayOfWeek.Sunday Then Return False
        ' Format gives day and month as four digits, so 1 May is "0105"; the year plays no part.
        Select Case Format(dat, "ddMM")
            Case "0101", "0105", "0310", "2512", "2612"
                Return False
        End Select
        ' Movable holidays as offsets in days from Easter Sunday: -2 Good Friday, 1 Easter Monday,
        ' 39 Ascension Day, 50 Whit Monday. dat.Date drops the time of day.
        Select Case DateDiff(DateInterval.Day, Ostern(dat.Year), dat.Date)
            Case -2, 1, 39, 50
                Return False
        End Select
        Return True
    End Function

    ''' <summary>
    ''' Computes Easter Sunday as a count of days after 1 March. Bereiniger is the paschal full moon
    ''' as a day of March (values above 31 reach into April), and Tag is the number of days from it
    ''' to the following Sunday. Int floors each division. For x = 2024: intSaekularzahl 20,
    ''' intMondschaltung 24, intSonnenschaltung -13, intMondparameter 10, intKeim 4, intKorrektur 0,
    ''' Bereiniger 25, ZwFeiertag 3, Tag 6, Ostern_ 30, which lands on 31 March.
    ''' </summary>
    Private Function Ostern(ByVal x As Integer) As Date
        ' Algorithmus nach Gauss (1777 - 1855)
        ' Rückgabe: Ostersonntag des Jahres x

        Dim intSaekularzahl As Integer = Int(x / 100)
        Dim intMondschaltung As Integer = 15 + Int((3 * intSaekularzahl + 3) / 4) - Int((8 * intSaekularzahl + 13) / 25)
        Dim intSonnenschaltung As Integer = 2 - Int((3 * intSaekularzahl + 3) / 4)
        Dim intMondparameter As Integer = x Mod 19
        Dim intKeim As Integer = (19 * intMondparameter + intMondschaltung) Mod 30
        Dim intKorrektur As Integer = Int(intKeim / 29) + (Int(intKeim / 28) - Int(intKeim / 29)) * Int(intMondparameter / 11)
        Dim Bereiniger As Integer = 21 + intKeim - intKorrektur

        Dim ZwFeiertag As Integer = 7 - ((x + Int(x / 4) + intSonnenschaltung) Mod 7)

        Dim Tag As Integer = 7 - ((Bereiniger - ZwFeiertag) Mod 7)
        Dim Ostern_ As Integer = Bereiniger + Tag - 1

        ' 1 March is built as text and parsed with CDate, so the current culture must read it as
        ' day-month-year. The date is then moved by Ostern_ days through its OLE Automation serial
        ' number.
        Dim strDate As String = "01.03." & x
        strDate = CDate(strDate)
        Dim d As New DateTime
        d = CDate(strDate)
        Dim f As Double
        f = d.ToOADate
        f = d.ToOADate
        f = f + Ostern_
        Return DateTime.FromOADate(f)

    End Function

    ''' <summary>
    ''' Up to 15 characters always pass. A longer value must have a blank as its 16th character and
    ''' may have at most 25 characters. "ABCDEFGHIJKLMNOP" is rejected with the suggestion
    ''' "ABCDEFGHIJKLMNO P", while "ABCDEFGHIJKLMNO 1234" passes.
    ''' </summary>
    Public Function CheckItem_n(strItem_n As String) As Boolean

        If strItem_n.Length > 15 Then
            If strItem_n.Substring(15, 1) <> " " Then
                MsgBox("Please insert a blank after 15 characters: " & strItem_n.Substring(0, 15) & " " & strItem_n.Substring(15))
                Return False
            Else
                If strItem_n.Length > 25 Then
                    MsgBox("Only 25 Characters allowed")
                    Return False
                End If
            End If
        End If
        Return True

    End Function

    ''' <summary>
    ''' Process.Start with a file path opens the file with the program associated with its type. The
    ''' existence check comes first, so a missing or inaccessible file gives a message and False.
    ''' </summary>
    Public Function StartDok(ByVal strDok As String) As Boolean
        If (System.IO.File.Exists(strDok)) Then
            Process.Start(strDok)
            Return True
        Else
            MsgBox("Die Datei """ & strDok & """ ist nicht vorhanden, wurde verschoben oder der Zugriff wurde verweigert.", MsgBoxStyle.Information, "Hinweis")
            Return False
        End If
    End Function

    ''' <summary>
    ''' Writes two labels for one sample into the active document of a late-bound Word application.
    ''' Both are text boxes 20 points from the left edge: the first is 7.5 by 2.1 cm at top position
    ''' x, the second 10.2 by 3.5 cm with larger fonts. The paragraph format of the current
    ''' selection is reset before the boxes are added.
    ''' </summary>
    Public Sub PrintSample(ByVal oApp As Object, ByVal ID As Integer, ByVal x As Integer)

        ' Codebeispiele (Office-XP, Word-VBA):
        ' ----------------------------------------------------------

        ' … ParaFormat den Inhalt des Dokumentes geben

        ' … Neue TextBox erstellen, Befehl: ActiveDocument.Shapes,
        ' … und anpassen, AddTextbox(1,20,5,90,400) (Typ, Zeichenaustritt, Position links, position oben, breite, höhe)

        ' … Textbox anwählen und als Title einrichten, Befehl: AddTextbox- selection.shaperange.textframe.textrange.select bedeutet
        Dim drwSample As DataRow

        ' Exactly one row is expected; Rows.Item(0) throws when the ID has no sample or the
        ' address join finds nothing.
        drwSample = basDataAccess.GetDataSet("Select T_Sample.*,T_Adresse.Name as Customer from T_Sample inner join T_Adresse on T_Sample.Adre_ID=T_Adresse.ID where T_Sample.ID=" & ID).Tables(0).Rows.Item(0)

        oApp.Selection.ParagraphFormat.LeftIndent = oApp.CentimetersToPoints(0)
        oApp.Selection.ParagraphFormat.RightIndent = oApp.CentimetersToPoints(0)
        oApp.Selection.ParagraphFormat.SpaceBefore = 0
        oApp.Selection.ParagraphFormat.SpaceBeforeAuto = False
        oApp.Selection.ParagraphFormat.SpaceAfter = 0
        oApp.Selection.ParagraphFormat.SpaceAfterAuto = False
        oApp.Selection.ParagraphFormat.LineSpacingRule = 0
        oApp.Selection.ParagraphFormat.Alignment = 0
        oApp.Selection.ParagraphFormat.WidowControl = True
        oApp.Selection.ParagraphFormat.KeepWithNext = False
        oApp.Selection.ParagraphFormat.KeepTogether = False
        oApp.Selection.ParagraphFormat.PageBreakBefore = False
        oApp.Selection.ParagraphFormat.NoLineNumber = False
        oApp.Selection.ParagraphFormat.Hyphenation = True
        oApp.Selection.ParagraphFormat.FirstLineIndent = oApp.CentimetersToPoints(0)
        oApp.Selection.ParagraphFormat.OutlineLevel = 10
        oApp.Selection.ParagraphFormat.CharacterUnitLeftIndent = 0
        oApp.Selection.ParagraphFormat.CharacterUnitRightIndent = 0
        oApp.Selection.ParagraphFormat.CharacterUnitFirstLineIndent = 0
        oApp.Selection.ParagraphFormat.LineUnitBefore = 0
        oApp.Selection.ParagraphFormat.LineUnitAfter = 0
        oApp.Selection.ParagraphFormat.MirrorIndents = False
        oApp.Selection.ParagraphFormat.TextboxTightWrap = 0

        ' AddTextbox takes orientation, left, top, width and height in points; CentimetersToPoints
        ' converts the centimetre sizes.
        With oApp.ActiveDocument.Shapes.AddTextbox(1, 20, x, oApp.CentimetersToPoints(7.5), oApp.CentimetersToPoints(2.1))
            .Select()
            ' ... ein Umrandung erstellen, Befehl: ShapeRange.TextFrame.TextRange.Select
            oApp.Selection.ShapeRange.TextFrame.TextRange.Select()
            ' Selecting the text frame's range and collapsing it puts the insertion point inside
            ' the new box, so the following TypeText calls fill the box rather than the document
            ' body.
            oApp.Selection.Collapse()
            oApp.Selection.Font.Size = 11
            oApp.Selection.TypeText(Text:="Customer: " & drwSample("Customer"))
            oApp.Selection.TypeParagraph()
            oApp.Selection.Font.Size = 12
            oApp.Selection.Font.Bold = True
            oApp.Selection.TypeText(Text:="Nr.: " & drwSample("Sample_n"))
            oApp.Selection.Font.Bold = False
            oApp.Selection.TypeParagraph()
            oApp.Selection.Font.Size = 11
            oApp.Selection.TypeText(Text:="Desc.: " & drwSample("Description"))
            oApp.Selection.TypeParagraph()
            oApp.Selection.Font.Size = 10
            ' Uses the short date format "d" of the current culture.
            oApp.Selection.TypeText(Text:="Date: " & CType(drwSample("Create_d"), Date).ToString("d"))
            oApp.Selection.TypeParagraph()
        End With

        ' The top is x plus 2.5 cm, so this box starts 0.4 cm below the bottom of the 2.1 cm high
        ' first box.
        With oApp.ActiveDocument.Shapes.AddTextbox(1, 20, x + oApp.CentimetersToPoints(2.5), oApp.CentimetersToPoints(10.2), oApp.CentimetersToPoints(3.5))
            .Select()
            ' ... ein Umrandung erstellen, Befehl: ShapeRange.TextFrame.TextRange.Select
            oApp.Selection.ShapeRange.TextFrame.TextRange.Select()
            oApp.Selection.Collapse()
            oApp.Selection.Font.Size = 18
            oApp.Selection.TypeText(Text:="Customer: " & drwSample("Customer"))
            oApp.Selection.TypeParagraph()
            oApp.Selection.Font.Size = 20
            oApp.Selection.Font.Bold = True
            oApp.Selection.TypeText(Text:="Nr.: " & drwSample("Sample_n"))
            oApp.Selection.Font.Bold = False
            oApp.Selection.Font.Size = 18
            oApp.Selection.TypeParagraph()
            oApp.Selection.TypeText(Text:="Desc.: " & drwSample("Description"))
            oApp.Selection.TypeParagraph()
            oApp.Selection.Font.Size = 16
            oApp.Selection.TypeText(Text:="Date: " & CType(drwSample("Create_d"), Date).ToString("d"))
            oApp.Selection.TypeParagraph()
        End With
    End Sub

    ''' <summary>
    ''' Builds an invoice as UBL 2.1 XML in the XRechnung customization and saves it in the folder
    ''' named by parameter FakX. Header, supplier and buyer data come from one query. Lines with a
    ''' negative price become document-level allowances and lines with a positive price become
    ''' InvoiceLine elements, so zero-price lines appear in neither. Returns the saved file path, or
    ''' shows a message and returns an empty string when the folder is missing or saving fails.
    ''' </summary>
    Public Function CONXRechnung(intID As Integer, blnStornobeleg As Boolean) As String

        Dim xdoc As New XDocument
        Dim root As XElement
        Dim xTaxTotal As XElement
        Dim xnsUbl As XNamespace = "urn:oasis:names:specification:ubl:schema:xsd:Invoice-2"
        ' Bound to the cac prefix below, while xns2 is bound to cbc; aggregate elements use xns
        ' and basic values use xns2.
        Dim xns As XNamespace = "urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2"
        Dim xns2 As XNamespace = "urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2"
        Dim xnsxsi As XNamespace = "http://www.w3.org/2001/XMLSchema-instance"
        Dim xnsQdt As XNamespace = "urn:oasis:names:specification:ubl:schema:xsd:QualifiedDataTypes-2"
        Dim xnsUdt As XNamespace = "urn:oasis:names:specification:ubl:schema:xsd:UnqualifiedDataTypes-2"
        Dim xnsCcts As XNamespace = "urn:un:unece:uncefact:documentation:2"
        Dim xnsSchemaLocation As XNamespace = "urn:oasis:names:specification:ubl:schema:xsd:Invoice-2 http://docs.oasis-open.org/ubl/os-UBL-2.1/xsd/maindoc/UBL-Invoice-2.1.xsd"
        Dim drwI, drwPos, drwMWST, drwILine As DataRow
        Dim strX As String
        Dim strSQL As String


        strX = ""
        ' Ab hier die XML DOC generieren
        root = New XElement(xnsUbl + "Invoice", New XAttribute(XNamespace.Xmlns + "ubl", xnsUbl),
                            New XAttribute(XNamespace.Xmlns + "cac", xns),
                            New XAttribute(XNamespace.Xmlns + "cbc", xns2),
                            New XAttribute(XNamespace.Xmlns + "xsi", xnsxsi),
                            New XAttribute(XNamespace.Xmlns + "qdt", xnsQdt),
                            New XAttribute(XNamespace.Xmlns + "udt", xnsUdt),
                            New XAttribute(XNamespace.Xmlns + "ccts", xnsCcts),
                            New XAttribute(xnsxsi + "schemaLocation", xnsSchemaLocation)
                            )

        xdoc.Add(root)

        ' Kopfdaten lesen
        root.Add(New XElement(xns2 + "CustomizationID", "urn:cen.eu:en16931:2017#compliant#urn:xoev-de:kosit:standard:xrechnung_1.2"))
        ' Each line amount is rounded to cents before summing, and tax is computed on the rounded
        ' net sum. For lines of 100.00 and 50.00, one allowance of -20.00 and Tax 0.19: Positionen
        ' 150.00, Gutschrift 20.00, Netto 130.00, UStBetrag 24.70, Brutto and Gesamt 154.70.
        ' Company data come from T_Parameter, and the contact comes from the current user's T_User
        ' row.
        strSQL = "select a.ID Kunde_ID, " &
                        "       r.Invoice_n Rechnungsnummer, " &
                        "       '' Stornobelegnummer, " &
                        "       r.Machine_n Lieferdefinition, " &
                        "       r.Machine_n Vertragsnummer, " &
                        "       r.Machine_n Auftragsnummer, " &
                        "       r.LeitwegID, " &
                        "       r.Print_Rem, " &
                        "       r.Tax*100 Ust, " &
                        "       IsNull(a.Kunden_n, '') Debitorennummer, " &
                        "       (select Value from T_Parameter where PrgValue = 'FNam') Firmenname, " &
                        "       (select Value from T_Parameter where PrgValue = 'FStr') Firmenstrasse, " &
                        "       (select Value from T_Parameter where PrgValue = 'FPlz') FirmenPLZ, " &
                        "       (select Value from T_Parameter where PrgValue = 'FOrt') Firmenort, " &
                        "       (select Value from T_Parameter where PrgValue = 'FUst') Firmenumsatzsteueridentnummer, " &
                        "       (select Value from T_Parameter where PrgValue = 'FIba') FirmenIBAN, " &
                        "       (select Value from T_Parameter where PrgValue = 'FBic') FirmenBIC, " &
                        "       (Select UserLong from T_User where ID=" & intGetUserID() & ")  Mitarbeiter, " &
                        "       (Select Tel from T_User where ID=" & intGetUserID() & ") Telefon, " &
                        "       (Select EMail from T_User where ID=" & intGetUserID() & ") Email, " &
                        "       a.Name, " &
                        "       a.Strasse, " &
                        "       '' XAdresszusatz, " &
                        "       a.PLZ, " &
                        "       a.Ort, " &
                        "       convert(varchar(10), r.Rech_d, 120) IstDatum, " &
                        "       '' Storno_d, " &
                        "       (select round(sum(round(p.Price*p.Qty, 2))* (1.0+r.Tax ), 2) from T_Invoice_Det p where  p.Invo_ID = r.ID) IstBetrag, " &
                        "       (select round(sum(round(p.Price*p.Qty, 2)) * r.Tax , 2) from T_Invoice_Det p where  p.Invo_ID = r.ID) UStBetrag, " &
                        "       (select round(sum(round(p.Price*p.Qty, 2)), 2) from T_Invoice_Det p where p.Price>0 and p.Invo_ID = r.ID) Positionen, " &
                        "       (select round(sum(round(p.Price*p.Qty, 2)), 2) from T_Invoice_Det p where  p.Invo_ID = r.ID) Netto, " &
                        "       (select round(sum(round(p.Price*p.Qty, 2))* (1.0+r.Tax ), 2) from T_Invoice_Det p where  p.Invo_ID = r.ID) Brutto, " &
                        "       IsNull((select round(sum(round(-p.Price*p.Qty, 2)), 2) from T_Invoice_Det p where p.Price < 0 and p.Invo_ID = r.ID), 0) Gutschrift, " &
                        "       0 Abschlag, " &
                        "       (select round(sum(round(p.Price*p.Qty, 2))* (1.0+r.Tax ), 2) from T_Invoice_Det p where  p.Invo_ID = r.ID) Gesamt, " &
                        "       convert(varchar(10), dateadd(dd, convert(integer, isnull(replace(SUBSTRING(r.Payment,0,3),'IN','0'),0)), IsNull(r.Rech_d, getdate())), 120) Zahlungsziel, " &
                        "       '' Zahlungsart, " &
                        "       '' Status, " &
                        "       (select count(*) from T_Invoice_Det p where p.Activity = 'S' and p.Invo_ID = r.ID) Sonderposition, " &
                        "       replace(IsNull(r.Invoice_n, ''),'/','_') Dateiname " &
                        "from   T_Invoice r " &
                        "join   T_Adresse a on r.Adre_ID = a.ID " &
                        "where  r.ID = " & intID

        ' Zahlungsziel adds the number in the first two characters of Payment to the invoice date;
        ' SUBSTRING from position 0 with length 3 yields two characters, and "IN" counts as 0.
        ' Style 120 cut to ten characters gives yyyy-mm-dd, the form used for IssueDate and
        ' DueDate. Rows.Item(0) throws when the invoice or its address does not exist.
        drwI = GetDataSet(strSQL).Tables(0).Rows.Item(0)

        root.Add(New XElement(xns2 + "ID", drwI("Rechnungsnummer")))
        root.Add(New XElement(xns2 + "IssueDate", drwI("IstDatum")))
        root.Add(New XElement(xns2 + "DueDate", drwI("Zahlungsziel")))
        root.Add(New XElement(xns2 + "InvoiceTypeCode", "380")) ' Rechnung
        root.Add(New XElement(xns2 + "Note", drwI("Print_Rem")))
        root.Add(New XElement(xns2 + "DocumentCurrencyCode", "EUR"))
        root.Add(New XElement(xns2 + "TaxCurrencyCode", "EUR"))
        root.Add(New XElement(xns2 + "BuyerReference", drwI("LeitwegID")))
        root.Add(New XElement(xns + "AccountingSupplierParty",
                 New XElement(xns + "Party",
                    New XElement(xns + "PostalAddress",
                                 New XElement(xns2 + "StreetName", drwI("Firmenstrasse")),
                                 New XElement(xns2 + "CityName", drwI("Firmenort")),
                                 New XElement(xns2 + "PostalZone", drwI("FirmenPLZ")),
                                 New XElement(xns + "Country", New XElement(xns2 + "IdentificationCode", "DE"))
                                ),
                    New XElement(xns + "PartyTaxScheme",
                                 New XElement(xns2 + "CompanyID", drwI("Firmenumsatzsteueridentnummer")),
                                 New XElement(xns + "TaxScheme", New XElement(xns2 + "ID", "VAT"))
                                ),
                    New XElement(xns + "PartyLegalEntity", New XElement(xns2 + "RegistrationName", drwI("Firmenname"))),
                    New XElement(xns + "Contact",
                                 New XElement(xns2 + "Name", drwI("Mitarbeiter")),
                                 New XElement(xns2 + "Telephone", drwI("Telefon")),
                                 New XElement(xns2 + "ElectronicMail", drwI("Email"))
                                )
                            )
                       )
                   )
        root.Add(New XElement(xns + "AccountingCustomerParty",
                 New XElement(xns + "Party",
                            New XElement(xns + "PostalAddress",
                                         New XElement(xns2 + "StreetName", drwI("Strasse")),
                                         New XElement(xns2 + "AdditionalStreetName", drwI("XAdresszusatz")),
                                         New XElement(xns2 + "CityName", drwI("Ort")),
                                         New XElement(xns2 + "PostalZone", drwI("PLZ")),
                                         New XElement(xns + "Country", New XElement(xns2 + "IdentificationCode", "DE"))
                                        ),
                            New XElement(xns + "PartyLegalEntity", New XElement(xns2 + "RegistrationName", drwI("Name")))
                        )
                 )
             )
        ' The invoice number also serves as the payment reference; IBAN and BIC come from the
        ' T_Parameter values in the header row.
        root.Add(New XElement(xns + "PaymentMeans",
                 New XElement(xns2 + "PaymentMeansCode", 30),
                 New XElement(xns2 + "PaymentID", drwI("Rechnungsnummer")),
                 New XElement(xns + "PayeeFinancialAccount",
                              New XElement(xns2 + "ID", drwI("FirmenIBAN")),
                              New XElement(xns2 + "Name", drwI("Firmenname")),
                              New XElement(xns + "FinancialInstitutionBranch", New XElement(xns2 + "ID", drwI("FirmenBIC")))
                              )
                        )
               )
        ' Each negative-price line becomes an AllowanceCharge with ChargeIndicator false and the
        ' positive amount -Price*Qty, so a line of -20.00 gives Amount 20.00. The tax category
        ' reuses the invoice rate from the header row.
        For Each drwPos In GetDataSet("select Pos, ItemDesc, round(-Price*Qty, 2) Betrag from   T_Invoice_Det where  Price < 0 and    Invo_ID = " & intID & " order  by Pos").Tables(0).Rows
            With drwPos
                root.Add(New XElement(xns + "AllowanceCharge",
                                 New XElement(xns2 + "ChargeIndicator", "false"),
                                 New XElement(xns2 + "AllowanceChargeReasonCode", "104"),
                                 New XElement(xns2 + "AllowanceChargeReason", drwPos("ItemDesc")),
                                 New XElement(xns2 + "Amount", New XAttribute("currencyID", "EUR"), Math.Round(drwPos("Betrag"), 2)),
                                 New XElement(xns + "TaxCategory",
                                              New XElement(xns2 + "ID", IIf(drwI("USt") = 0, "E", "S")),
                                              New XElement(xns2 + "Percent", drwI("USt")),
                                              New XElement(xns + "TaxScheme", New XElement(xns2 + "ID", "VAT")))
                                    )
                        )
            End With
        Next drwPos

        ' TaxTotal is built here but added to the root only after its subtotals. The root
        ' therefore gets allowances, tax total, monetary totals and invoice lines in that order.
        xTaxTotal = New XElement(xns + "TaxTotal",
                     New XElement(xns2 + "TaxAmount", New XAttribute("currencyID", "EUR"), drwI("UStBetrag"))
                             )

        ' Grouping by r.Tax within one invoice yields a single subtotal, whose taxable amount is
        ' the net sum of all lines with allowances included: 130.00 with tax 24.70 in the example
        ' above.
        For Each drwMWST In GetDataSet("select r.Tax*100 Ust, " &
                            "round(sum(round(Price*Qty, 2)), 2) Betrag, " &
                            "round(sum(round(Price*Qty, 2) * r.Tax ), 2) Umsatzsteuer " &
                            "from T_Invoice_Det p " &
                            "inner join T_Invoice r on r.ID=p.Invo_ID " &
                            "where  Invo_ID = " & intID & " " &
                            "group by r.Tax").Tables(0).Rows
            With drwMWST
                xTaxTotal.Add(New XElement(xns + "TaxSubtotal",
                                  New XElement(xns2 + "TaxableAmount", New XAttribute("currencyID", "EUR"), Math.Round(drwMWST("Betrag"), 2)),
                                  New XElement(xns2 + "TaxAmount", New XAttribute("currencyID", "EUR"), Math.Round(drwMWST("Umsatzsteuer"), 2)),
                                  New XElement(xns + "TaxCategory",
                                              New XElement(xns2 + "ID", IIf(drwI("USt") = 0, "E", "S")),
                                              New XElement(xns2 + "Percent", drwMWST("USt")),
                                              New XElement(xns + "TaxScheme", New XElement(xns2 + "ID", "VAT"))
                                              )
                                 )
                     )
            End With
        Next

        root.Add(xTaxTotal)

        ' LineExtensionAmount counts only positive lines and TaxExclusiveAmount counts all lines,
        ' so the first minus AllowanceTotalAmount equals the second (150.00 - 20.00 = 130.00 in
        ' the example above). PrepaidAmount is always 0 because Abschlag is the literal 0 in the
        ' query, and PayableAmount equals the gross total.
        root.Add(New XElement(xns + "LegalMonetaryTotal",
            New XElement(xns2 + "LineExtensionAmount", New XAttribute("currencyID", "EUR"), Math.Round(drwI("Positionen"), 2)),
            New XElement(xns2 + "TaxExclusiveAmount", New XAttribute("currencyID", "EUR"), Math.Round(drwI("Netto"), 2)),
            New XElement(xns2 + "TaxInclusiveAmount", New XAttribute("currencyID", "EUR"), Math.Round(drwI("Brutto"), 2)),
            New XElement(xns2 + "AllowanceTotalAmount", New XAttribute("currencyID", "EUR"), Math.Round(IIf(drwI("Gutschrift") <> 0, drwI("Gutschrift"), 0), 2)),
            New XElement(xns2 + "PrepaidAmount", New XAttribute("currencyID", "EUR"), Math.Round(IIf(drwI("Abschlag") <> 0, drwI("Abschlag"), 0), 2)),
            New XElement(xns2 + "PayableAmount", New XAttribute("currencyID", "EUR"), Math.Round(drwI("Gesamt"), 2))
                   )
         )

        ' Takes only positive-price lines. Quantity and price default to 0 when NULL, the unit is
        ' the fixed code C62, and the item text serves as both name and description.
        For Each drwILine In GetDataSet("select p.Pos Nummer, " &
                "IsNull(p.Qty, 0) Menge, " &
                "round(p.Price*Qty, 2) Betrag, " &
                "r.Tax*100 Ust, " &
                "IsNull(p.Price, 0) Preis, " &
                "       'C62'  Einheit, " &
                "       ItemDesc Name, " &
                "       ItemDesc Beschreibung " &
                "from   T_Invoice_Det p " &
                "inner join T_Invoice r on r.ID=p.Invo_ID " &
                "where  p.price>0 and p.Invo_ID = " & intID & " " &
                "order  by p.Pos").Tables(0).Rows
            With drwILine
                root.Add(New XElement(xns + "InvoiceLine",
                     New XElement(xns2 + "ID", drwILine("Nummer")),
                     New XElement(xns2 + "InvoicedQuantity", New XAttribute("unitCode", drwILine("Einheit")), drwILine("Menge")),
                     New XElement(xns2 + "LineExtensionAmount", New XAttribute("currencyID", "EUR"), Math.Round(drwILine("Betrag"), 2)),
                     New XElement(xns + "Item",
                                  New XElement(xns2 + "Description", drwILine("Beschreibung")),
                                  New XElement(xns2 + "Name", drwILine("Name")),
                                  New XElement(xns + "ClassifiedTaxCategory",
                                               New XElement(xns2 + "ID", IIf(drwI("USt") = 0, "E", "S")),
                                               New XElement(xns2 + "Percent", drwILine("USt")),
                                               New XElement(xns + "TaxScheme", New XElement(xns2 + "ID", "VAT"))
                                              )
                                 ),
                     New XElement(xns + "Price",
                                  New XElement(xns2 + "PriceAmount", New XAttribute("currencyID", "EUR"), drwILine("Preis"))
                                 )
                            )
                     )
            End With
        Next

        ' Dateiname
        strX = basDataAccess.strGetParameter("FakX")
        ' The file name is the invoice number with slashes replaced by underscores. blnStornobeleg
        ' only adds _Storno to it and changes nothing in the XML.
        Dim resultPath As String = strX & "\" & drwI("Dateiname") & IIf(blnStornobeleg, "_Storno", "") & ".xml"

        ' strX is replaced by the saved file's path only after Save succeeds.
        If System.IO.Directory.Exists(strX) Then
            Try
                xdoc.Save(resultPath)
                strX = resultPath
            Catch ex As Exception
                MsgBox(String.Format("Die Datei {0} konnte nicht gespeichert werden: " & vbNewLine & ex.Message, resultPath), MsgBoxStyle.Exclamation)
                Return ""
            End Try
        Else
            MsgBox(String.Format("Das Verzeichnis {0} existiert nicht!", strX), MsgBoxStyle.Exclamation)
            Return ""
        End If

        Return strX

    End Function

    ''' <summary>
    ''' Nothing is sent here; the user sees the composed mail. strAnhang holds file paths separated
    ''' by semicolons, and each one is attached in turn. An empty strCC or strAnhang leaves that
    ''' part out. Errors from any step end up in a message box.
    ''' </summary>
    Public Sub DisplayMailOutlook(strAn As String, strCC As String, strSubject As String, strMessage As String, strAnhang As String)
        Dim oApp As Object
        Dim oNS As Object
        Dim olItem As Object
        Dim varFiles() As String
        Dim ii As Integer

        ' ---------------------------------------------------------------------------------------------
        ' Erstellt eine E-Mail in Outlook mit optionalen Anhängen und zeigt sie vor dem Versenden an.
        ' Quelle: http://www.office-loesung.de/ftopic437354_0_0_asc.php
        ' ---------------------------------------------------------------------------------------------
        Try
            oApp = CreateObject("Outlook.Application")
            ' The Logon call below passes Missing for profile and password and True for ShowDialog
            ' and NewSession, so Outlook can prompt for a profile.
            oNS = oApp.GetNamespace("MAPI")
            ' bei fehlendem eigenen Profil ein anderes angeben 
            oNS.Logon(System.Reflection.Missing.Value,
                System.Reflection.Missing.Value,
                True,
                True)

            olItem = oApp.CreateItem(0) ' E-Mail erstellen
            With olItem
                ' Folgende Werte vorbelegen
                .Subject = strSubject

                ' Inhalt als Text
                .Body = strMessage

                ' E-Mail-Empfänger
                .To = strAn
                If strCC <> "" Then
                    .cc = strCC
                End If

                If strAnhang <> "" Then
                    ' Attachments
                    varFiles = strAnhang.Split(CType(";", Char))
                    ' GetUpperBound(0) is the last index, so every path from the split is
                    ' attached.
                    For ii = 0 To varFiles.GetUpperBound(0)
                        .Attachments.Add(varFiles(ii))
                    Next
                End If

                ' Mail anzeigen vor Senden
                .Display()
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Module
