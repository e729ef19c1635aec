' Stand-in for the List & Label 11 report engine (combit.ListLabel11; a renderer that cannot be had here), written from
' the callers only. Design() and Print() keep what they were handed - layout name, destination, export options and every
' table, row and related detail row of the data set - as a readable text file "<layout>.txt" in the folder named by the
' appSetting "ReportPath" (relative to the program's folder). An export with Export.Target PDF also writes a plain PDF of
' the same text to Export.Path\Export.File. Print() on a data set whose first table has no rows fails, as the callers'
' Catch blocks expect. The licence string is kept and neither checked nor needed.
Imports System.Configuration
Imports System.IO
Imports System.Text

Namespace combit.ListLabel11
    Public Enum LlPrintMode
        Export = 1
        Preview = 512
    End Enum

    Public Enum LlAutoMasterMode
        AsFields = 1
    End Enum

    Public Class ListLabel
        Inherits System.ComponentModel.Component ' as the engine's component is; Dispose frees it

        Public LicensingInfo As String
        Public AutoDesignerFile As String
        Public AutoShowSelectFile As Boolean
        Public AutoShowPrintOptions As Boolean
        Public ConvertCRLF As Boolean
        Public AutoDestination As LlPrintMode
        Public AutoMasterMode As LlAutoMasterMode
        Public DataSource As Object
        Private mstrDataMember As String
        Public ExportOptions As New Dictionary(Of String, String)

        Public Sub SetDataBinding(ByVal dataSource As Object, ByVal dataMember As String)
            Me.DataSource = dataSource
            mstrDataMember = dataMember
        End Sub

        Public Sub Design()
            WriteRecord("Design")
        End Sub

        Public Sub Print()
            Dim dasDaten As DataSet = DirectCast(DataSource, DataSet)
            If dasDaten.Tables.Count = 0 OrElse dasDaten.Tables(0).Rows.Count = 0 Then
                Throw New Exception("No data to print: the data set for " & strLayout() & " is empty.")
            End If
            Dim strText As String = WriteRecord("Print")
            If AutoDestination = LlPrintMode.Export AndAlso ExportOptions.ContainsKey("Export.Target") AndAlso ExportOptions("Export.Target").ToUpper() = "PDF" Then
                WritePDF(Path.Combine(ExportOptions("Export.Path"), ExportOptions("Export.File")), strText)
            End If
        End Sub

        Private Function strLayout() As String
            Dim strName As String = If(AutoDesignerFile, "Report")
            Return strName.Substring(Math.Max(strName.LastIndexOf("\"c), strName.LastIndexOf("/"c)) + 1)
        End Function

        ' Writes the record file and returns its text.
        Private Function WriteRecord(ByVal strMode As String) As String
            Dim sb As New StringBuilder
            sb.AppendLine(strMode & " " & strLayout() & " (layout " & AutoDesignerFile & ")")
            sb.AppendLine("Destination: " & AutoDestination.ToString() & ", master mode: " & AutoMasterMode.ToString() & ", data member: " & mstrDataMember)
            For Each kvp As KeyValuePair(Of String, String) In ExportOptions
                sb.AppendLine("Option " & kvp.Key & " = " & kvp.Value)
            Next
            Dim dasDaten As DataSet = TryCast(DataSource, DataSet)
            If dasDaten IsNot Nothing Then
                For Each tbl As DataTable In dasDaten.Tables
                    If tbl.ParentRelations.Count = 0 Then
                        sb.AppendLine("Table " & tbl.TableName & " (" & tbl.Rows.Count & " rows)")
                        For Each row As DataRow In tbl.Rows
                            AppendRow(sb, row, "  ")
                        Next
                    End If
                Next
            End If
            Dim strFolder As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, ConfigurationManager.AppSettings("ReportPath"))
            Directory.CreateDirectory(strFolder)
            File.WriteAllText(Path.Combine(strFolder, Path.ChangeExtension(strLayout(), ".txt")), sb.ToString())
            Return sb.ToString()
        End Function

        ' One line per row ("column=value; ..."), followed by its detail rows of every relation, indented.
        Private Sub AppendRow(ByVal sb As StringBuilder, ByVal row As DataRow, ByVal strIndent As String)
            Dim lstWerte As New List(Of String)
            For Each col As DataColumn In row.Table.Columns
                lstWerte.Add(col.ColumnName & "=" & Convert.ToString(row(col)).Replace(vbCrLf, " / ").Replace(vbCr, " / ").Replace(vbLf, " / "))
            Next
            sb.AppendLine(strIndent & row.Table.TableName & ": " & String.Join("; ", lstWerte))
            For Each rel As DataRelation In row.Table.ChildRelations
                For Each rowDetail As DataRow In row.GetChildRows(rel)
                    AppendRow(sb, rowDetail, strIndent & "  ")
                Next
            Next
        End Sub

        ' A plain PDF 1.4 (A4, Courier 8 pt, 90 lines a page, long lines wrapped at 110 characters) of the given text.
        Private Shared Sub WritePDF(ByVal strFile As String, ByVal strText As String)
            Dim lstZeilen As New List(Of String)
            For Each strZeile As String In strText.Replace(vbCr, "").TrimEnd(vbLf(0)).Split(vbLf(0))
                Do
                    lstZeilen.Add(strZeile.Substring(0, Math.Min(110, strZeile.Length)))
                    strZeile = strZeile.Substring(Math.Min(110, strZeile.Length))
                Loop While strZeile.Length > 0
            Next
            Dim intSeiten As Integer = Math.Max(1, CInt(Math.Ceiling(lstZeilen.Count / 90)))
            Dim lstObjekte As New List(Of String)
            lstObjekte.Add("<< /Type /Catalog /Pages 2 0 R >>")
            Dim strKids As String = ""
            For i As Integer = 0 To intSeiten - 1
                strKids &= (4 + 2 * i) & " 0 R "
            Next
            lstObjekte.Add("<< /Type /Pages /Kids [" & strKids & "] /Count " & intSeiten & " >>")
            lstObjekte.Add("<< /Type /Font /Subtype /Type1 /BaseFont /Courier /Encoding /WinAnsiEncoding >>")
            For i As Integer = 0 To intSeiten - 1
                Dim sb As New StringBuilder("BT /F1 8 Tf 9 TL 40 800 Td" & vbLf)
                For Each strZeile As String In lstZeilen.Skip(90 * i).Take(90)
                    sb.Append("(" & strZeile.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)") & ") Tj T*" & vbLf)
                Next
                sb.Append("ET")
                lstObjekte.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 3 0 R >> >> /Contents " & (5 + 2 * i) & " 0 R >>")
                lstObjekte.Add("<< /Length " & sb.Length & " >>" & vbLf & "stream" & vbLf & sb.ToString() & vbLf & "endstream")
            Next
            Dim enc As Encoding = Encoding.GetEncoding(28591)
            Dim ms As New MemoryStream
            Dim lstOffsets As New List(Of Long)
            Dim Schreiben = Sub(s As String)
                                Dim b As Byte() = enc.GetBytes(s)
                                ms.Write(b, 0, b.Length)
                            End Sub
            Schreiben("%PDF-1.4" & vbLf)
            For i As Integer = 0 To lstObjekte.Count - 1
                lstOffsets.Add(ms.Length)
                Schreiben((i + 1) & " 0 obj" & vbLf & lstObjekte(i) & vbLf & "endobj" & vbLf)
            Next
            Dim lngXref As Long = ms.Length
            Schreiben("xref" & vbLf & "0 " & (lstObjekte.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
            For Each lngOffset As Long In lstOffsets
                Schreiben(lngOffset.ToString("0000000000") & " 00000 n " & vbLf)
            Next
            Schreiben("trailer" & vbLf & "<< /Size " & (lstObjekte.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & lngXref & vbLf & "%%EOF" & vbLf)
            File.WriteAllBytes(strFile, ms.ToArray())
        End Sub
    End Class
End Namespace

Namespace listlabel11unicode.LL
End Namespace
