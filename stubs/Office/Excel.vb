' Stand-in for Microsoft Excel's automation object (ProgId Excel.Application), with the members that
' frmImportExcel, basGlobaleFunktionen.ExpSQLExcel (and its callers) and BriteVan's grid export call.
' Workbooks are real files: Workbooks.Open reads the first sheet of an .xlsx or .xls through ExcelDataReader,
' Workbooks.Add makes a new workbook that MiniExcel saves as Mappe_<time>.xlsx beside the program once it is filled.
Namespace Stubs.Excel
    <ProgId("Excel.Application")>
    Public Class Application
        Public Workbooks As New Workbooks(Me)
        Public ActiveWorkbook As Workbook
        Public ActiveCell As Range
        Public Visible As Boolean
        Private blnUserControl As Boolean

        Public ReadOnly Property ActiveSheet As Worksheet
            Get
                Return ActiveWorkbook.Sheet
            End Get
        End Property

        ''' <summary>Handing Excel to the user ends the program's work on the workbook: it is saved then.</summary>
        Public Property UserControl As Boolean
            Get
                Return blnUserControl
            End Get
            Set(ByVal value As Boolean)
                blnUserControl = value
                If value Then ActiveWorkbook.Save()
            End Set
        End Property

        Public Function Range(ByVal Cell1 As Object, Optional ByVal Cell2 As Object = Nothing) As Range
            Return ActiveSheet.Range(Cell1, Cell2)
        End Function

        Public Function Cells(ByVal RowIndex As Integer, ByVal ColumnIndex As Integer) As Range
            Return ActiveSheet.Cells(RowIndex, ColumnIndex)
        End Function

        Public Sub Quit()
            For Each wb As Workbook In Workbooks.colMappen
                wb.Save()
            Next
            Protokoll("Excel.log", "Quit")
        End Sub
    End Class

    Public Class Workbooks
        Friend colMappen As New List(Of Workbook)
        Private appExcel As Application

        Friend Sub New(ByVal app As Application)
            appExcel = app
        End Sub

        Public Function Add() As Workbook
            Return Aktivieren(New Workbook(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Mappe_" & Format(Now, "yyyyMMdd_HHmmss_fff") & ".xlsx")))
        End Function

        ''' <summary>Reads the first sheet of an .xlsx or .xls file: its row n, column m is Cells(n, m).</summary>
        Public Function Open(ByVal Filename As String) As Workbook
            Dim wb As New Workbook(Filename)
            Dim intRow As Integer
            Using st As IO.Stream = IO.File.OpenRead(Filename), rdr As ExcelDataReader.IExcelDataReader = ExcelDataReader.ExcelReaderFactory.CreateReader(st)
                Do While rdr.Read()
                    intRow += 1
                    For intCol As Integer = 1 To rdr.FieldCount
                        If rdr.GetValue(intCol - 1) IsNot Nothing Then wb.Sheet.dicZellen(New Point(intCol, intRow)) = rdr.GetValue(intCol - 1)
                    Next
                Loop
            End Using
            Protokoll("Excel.log", "Workbooks.Open " & Filename)
            Return Aktivieren(wb)
        End Function

        Private Function Aktivieren(ByVal wb As Workbook) As Workbook
            wb.Sheet.appExcel = appExcel
            colMappen.Add(wb)
            appExcel.ActiveWorkbook = wb
            appExcel.ActiveCell = wb.Sheet.Cells(1, 1)
            Return wb
        End Function
    End Class

    Public Class Workbook
        Public FullName As String
        Public Sheet As New Worksheet
        Friend blnGeaendert As Boolean

        Friend Sub New(ByVal strPfad As String)
            FullName = strPfad
            Sheet.wbMappe = Me
        End Sub

        ''' <summary>Writes the sheet from A1 to its last used row and column when something was written.</summary>
        Public Sub Save()
            If Not blnGeaendert Then Exit Sub
            Dim intRows, intCols As Integer
            For Each pt As Point In Sheet.dicZellen.Keys
                intRows = Math.Max(intRows, pt.Y)
                intCols = Math.Max(intCols, pt.X)
            Next
            Dim colRows As New List(Of IDictionary(Of String, Object))
            For intRow As Integer = 1 To intRows
                Dim dicRow As New Dictionary(Of String, Object)
                For intCol As Integer = 1 To intCols
                    dicRow(CStr(intCol)) = Sheet.Cells(intRow, intCol).Value
                Next
                colRows.Add(dicRow)
            Next
            MiniExcelLibs.MiniExcel.SaveAs(FullName, colRows, printHeader:=False, overwriteFile:=True)
            blnGeaendert = False
            Protokoll("Excel.log", "Save " & FullName)
        End Sub
    End Class

    Public Class Worksheet
        Friend dicZellen As New Dictionary(Of Point, Object)
        Friend wbMappe As Workbook
        Friend appExcel As Application

        Public Function Cells(ByVal RowIndex As Integer, ByVal ColumnIndex As Integer) As Range
            Return New Range(Me, RowIndex, ColumnIndex, RowIndex, ColumnIndex)
        End Function

        ''' <summary>Range("B3") is one cell; Range(Cells(1, 1), Cells(3, 4)) spans A1 to D3.</summary>
        Public Function Range(ByVal Cell1 As Object, Optional ByVal Cell2 As Object = Nothing) As Range
            If TypeOf Cell1 Is Range Then
                If Cell2 Is Nothing Then Cell2 = Cell1
                Return New Range(Me, Cell1.Row, Cell1.Column, Cell2.Row, Cell2.Column)
            End If
            Dim pt As Point = ptAdresse(Cell1)
            Return Cells(pt.Y, pt.X)
        End Function
    End Class

    Public Class Range
        Private wsBlatt As Worksheet
        Public Row, Column, intBisRow, intBisCol As Integer

        Friend Sub New(ByVal ws As Worksheet, ByVal intRow As Integer, ByVal intCol As Integer, ByVal intRow2 As Integer, ByVal intCol2 As Integer)
            wsBlatt = ws
            Row = intRow
            Column = intCol
            intBisRow = intRow2
            intBisCol = intCol2
        End Sub

        ''' <summary>
        ''' Reads the top left cell. A two-dimensional array fills the range from its top left; any other value goes
        ''' into every cell as Excel takes typed input: a leading apostrophe keeps the rest as text, dates become dates
        ''' (IsNumeric would take 15.12.2026 for 15122026), numbers become numbers.
        ''' </summary>
        Public Property Value As Object
            Get
                Dim obj As Object = Nothing
                wsBlatt.dicZellen.TryGetValue(New Point(Column, Row), obj)
                Return obj
            End Get
            Set(ByVal obj As Object)
                If TypeOf obj Is Array AndAlso obj.Rank = 2 Then
                    For i As Integer = 0 To obj.GetLength(0) - 1
                        For j As Integer = 0 To obj.GetLength(1) - 1
                            wsBlatt.Cells(Row + i, Column + j).Value = obj(obj.GetLowerBound(0) + i, obj.GetLowerBound(1) + j)
                        Next
                    Next
                    wsBlatt.wbMappe.Save()
                    Exit Property
                End If
                If TypeOf obj Is String AndAlso Left(obj, 1) = "'" Then
                    obj = Mid(obj, 2)
                ElseIf TypeOf obj Is String AndAlso Date.TryParseExact(obj, {"d", "G"}, Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.None, Nothing) Then
                    obj = CDate(obj)
                ElseIf TypeOf obj Is String AndAlso IsNumeric(obj) Then
                    obj = CDbl(obj)
                End If
                For intRow As Integer = Row To intBisRow
                    For intCol As Integer = Column To intBisCol
                        wsBlatt.dicZellen(New Point(intCol, intRow)) = obj
                    Next
                Next
                wsBlatt.wbMappe.blnGeaendert = True
            End Set
        End Property

        Public Function Offset(ByVal RowOffset As Integer, ByVal ColumnOffset As Integer) As Range
            Return wsBlatt.Cells(Row + RowOffset, Column + ColumnOffset)
        End Function

        ''' <summary>An address relative to this range: Range("A1") is its top left cell.</summary>
        Public Function Range(ByVal Cell1 As String) As Range
            Dim pt As Point = ptAdresse(Cell1)
            Return wsBlatt.Cells(Row + pt.Y - 1, Column + pt.X - 1)
        End Function

        Public Sub [Select]()
            wsBlatt.appExcel.ActiveCell = Me
        End Sub
    End Class

    Friend Module basAdresse
        ''' <summary>"C12" gives column 3, row 12; "AA1" column 27.</summary>
        Friend Function ptAdresse(ByVal strAdresse As String) As Point
            Dim intCol, i As Integer
            strAdresse = UCase(strAdresse)
            Do While Char.IsLetter(strAdresse(i))
                intCol = intCol * 26 + Asc(strAdresse(i)) - 64
                i += 1
            Loop
            Return New Point(intCol, CInt(Mid(strAdresse, i + 1)))
        End Function
    End Module
End Namespace
