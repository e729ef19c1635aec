Imports System.Xml
Imports System.Xml.Xsl
Imports System.Data
Imports System.ComponentModel.Design


Imports System.IO
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataGrid

Imports System.Drawing.Bitmap
Imports System.Drawing.Graphics
Imports System.Text

''' <summary>
''' Data grid with a right-click menu that exports rows to Excel, a delimited file or the clipboard,
''' counts rows and shows the current cell enlarged.
''' </summary>
Public Class clsDataGridView
    Public strSQLCom, strCon, strDateFormat As String

    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()

        ' Required for Windows.Forms Class Composition Designer support
        Container.Add(Me)
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Only the right button opens the menu. The point is converted to client coordinates because
    ''' Show places the menu relative to this grid.
    ''' </summary>
    Private Sub clsDataGridView_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            mnuContext.Show(Me, PointToClient(MousePosition))

        End If
    End Sub

    Private Sub mnuExportXL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExportXL.Click
        ExportXL(Me.GetData)
    End Sub

    ''' <summary>
    ''' Writes headers and rows (as GetData gives them) into a new Excel workbook; clsDatagrid uses it too.
    ''' </summary>
    Friend Shared Sub ExportXL(ByVal strdata(,) As Object)
        Dim xlobj As Object
        Dim xlRange As Object
        Dim xlSheet As Object

        ' Excel is late bound, so it must be installed. Excel is made visible so the user can see
        ' and keep the new workbook.
        xlobj = CreateObject("Excel.Application")
        xlobj.visible = True
        xlobj.workbooks.Add()
        xlSheet = xlobj.ActiveSheet


        ' The target range matches the array, so one Value assignment writes headers and data
        ' together. For example, 3 rows and 4 columns give a range from A1 to D4.
        xlRange = xlSheet.Range(xlSheet.Cells(1, 1), xlSheet.Cells(strdata.GetLength(0), strdata.GetLength(1)))
        xlRange.Value = strdata
    End Sub
    ''' <summary>
    ''' Returns a zero-based array with the column headers in row 0 and grid row n in row n + 1. Its
    ''' first bound is RowCount, so it has RowCount + 1 rows.
    ''' </summary>
    Private Function GetData() As Object(,)
        Dim dtaArray(Me.RowCount, Me.Columns.Count - 1) As Object
        For i As Integer = 0 To Me.Columns.Count - 1
            dtaArray(0, i) = Me.Columns(i).HeaderText

            For ii As Integer = 0 To Me.RowCount - 1
                dtaArray(ii + 1, i) = Me.Rows(ii).Cells(i).Value
            Next
        Next
        Return dtaArray
    End Function

    ''' <summary>
    ''' Writes the bound DataSource to the chosen file, not the columns as shown in the grid.
    ''' </summary>
    Private Sub mnuExportcsv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExportcsv.Click
        Dim strPath As New SaveFileDialog
        If strPath.ShowDialog = Windows.Forms.DialogResult.OK Then
            Export(DataSource, clsDataGridView.ExportFormat.CSV, strPath.FileName)
        End If
    End Sub

    Private Sub mnuExportZW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExportZW.Click
        Export(DataSource, clsDataGridView.ExportFormat.Clipboard, "")

    End Sub

    ''' <summary>
    ''' Builds a quoted header line and one quoted line per row, each ending in CRLF. CSV separates
    ''' fields with a semicolon and every other format with a tab.
    ''' </summary>
    Public Shared Sub Export(ByVal DetailsTable As DataTable, ByVal FormatType As ExportFormat, ByVal FileName As String)
        ' Create the main content 
        Dim sValue As String
        For ii As Integer = 0 To DetailsTable.Columns.Count - 1
            sValue += """" & DetailsTable.Columns(ii).ColumnName & """"
            If ii <> DetailsTable.Columns.Count - 1 Then
                sValue += IIf(FormatType = ExportFormat.CSV, ";", vbTab)
            End If
        Next
        sValue += vbCrLf

        For Each oDR As DataRow In DetailsTable.Rows
            For ii As Integer = 0 To DetailsTable.Columns.Count - 1
                Dim sColValue As String
                ' DBNull becomes an empty quoted field.
                If TypeOf oDR(ii) Is DBNull Then
                    sColValue = ""
                Else
                    sColValue = oDR.Item(ii)
                    ' Line breaks inside a value are removed so each record stays on one line.
                    sColValue = Replace(sColValue, vbCr, "")
                    sColValue = Replace(sColValue, vbLf, "")
                    ' A quote inside the value is doubled, so it does not end the quoted field.
                    sColValue = Replace(sColValue, """", """""")
                End If
                sValue += """" & sColValue & """"
                If ii <> DetailsTable.Columns.Count - 1 Then
                    sValue += IIf(FormatType = ExportFormat.CSV, ";", vbTab)
                End If
            Next
            sValue += vbCrLf
        Next
        ' Passing True to SetDataObject keeps the text on the clipboard after the application
        ' exits.
        If FormatType = ExportFormat.Clipboard Then
            ' Send to clipboard
            System.Windows.Forms.Clipboard.SetDataObject(sValue, True)
        Else
            ' Send to file 
            Dim oWriter As New IO.StreamWriter(FileName)
            ' WriteLine adds one more line break after the CRLF that ends the last row.
            oWriter.WriteLine(sValue)
            oWriter.Close()
        End If
    End Sub

    ''' <summary>
    ''' Exports through a generated XSLT stylesheet. Errors, including an empty table, are shown in
    ''' a message box and not passed to the caller.
    ''' </summary>
    Public Sub ExportDetails(ByVal DetailsTable As DataTable, ByVal FormatType As ExportFormat, ByVal FileName As String)
        Try
            'Verify we have a data to export
            If DetailsTable.Rows.Count = 0 Then
                Throw New Exception("There are no details to export.")
            End If

            'Create a data set and add a copy of the table
            'to it. Change the table name to "Values" for the transformation output
            Dim dsExport As New DataSet("Export")
            Dim dtbl As DataTable

            ' The copy leaves the caller's table unchanged while it is renamed and added to the
            ' export set, since a DataTable can belong to only one DataSet.
            dtbl = DetailsTable.Copy
            ' The set name "Export" and the table name "Values" form the path Export/Values that
            ' the stylesheet loops over.
            dtbl.TableName = "Values"
            dsExport.Tables.Add(dtbl)
            Dim headers(dtbl.Columns.Count - 1) As String
            Dim fields(dtbl.Columns.Count - 1) As String

            'Populate the array  with columns 
            For ii As Integer = 0 To dtbl.Columns.Count - 1
                headers(ii) = dtbl.Columns(ii).ColumnName
                fields(ii) = dtbl.Columns(ii).ColumnName
            Next
            Export_with_XSLT_Windows(dsExport, headers, fields, FormatType, FileName)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the stylesheet in memory, applies it to the data set and sends the text result to the
    ''' clipboard or a file.
    ''' </summary>
    Private Sub Export_with_XSLT_Windows(ByVal dsExport As DataSet, ByVal sHeaders() As String, ByVal sFileds() As String, ByVal FormatType As ExportFormat, ByVal FileName As String)
        Try
            'Create the XSLT stylesheet in a memory stream
            Dim memStream As New System.IO.MemoryStream()
            Dim writer As New System.Xml.XmlTextWriter(memStream, System.Text.Encoding.UTF8)
            CreateStylesheet(writer, sHeaders, sFileds, FormatType)
            ' Flush before rewinding, or the reader may not see the whole stylesheet.
            writer.Flush()

            'Reset the memory stream to the beginning
            memStream.Seek(0, System.IO.SeekOrigin.Begin)

            'Create the new document
            Dim xPDoc As System.Xml.XmlDataDocument = New XmlDataDocument(dsExport)

            'Create a stylesheet to do the transformation
            Dim xForm As Xsl.XslTransform = New Xsl.XslTransform
            xForm.Load(New XmlTextReader(memStream), Nothing, Nothing)

            ' Transform the Document into the output 
            Dim sw As New System.IO.StringWriter
            ' The result is plain text because the stylesheet declares the text output method.
            xForm.Transform(xPDoc, Nothing, sw, Nothing)
            If FormatType = ExportFormat.Clipboard Then
                ' Send to clipboard
                System.Windows.Forms.Clipboard.SetDataObject(sw.ToString, True)
            Else
                'Write the file
                Dim oWriter As New IO.StreamWriter(FileName)
                oWriter.WriteLine(sw.ToString)
                oWriter.Close()
            End If

            ' 'Clean up
            sw.Close()
            writer.Close()
            memStream.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes an XSLT 1.0 stylesheet whose one template outputs a quoted header line, then one
    ''' quoted line per Export/Values element. Here CSV uses a comma and every other format a tab.
    ''' </summary>
    Private Sub CreateStylesheet(ByVal writer As XmlTextWriter, ByVal sHeaders() As String, ByVal sFileds() As String, ByVal FormatType As ExportFormat)
        Dim ii As Integer
        Try
            'Namespace constant
            Const XSL As String = "http://www.w3.org/1999/XSL/Transform"

            'Prepare the XmlTextWriter
            writer.Formatting = System.Xml.Formatting.Indented

            'Write the Xml declaration
            writer.WriteStartDocument()

            'Write the root element, <stylesheet> and write the namespace
            writer.WriteStartElement("xsl", "stylesheet", XSL)
            writer.WriteAttributeString("version", "1.0")

            'Write the output element and add the required attributes
            writer.WriteStartElement("xsl:output")
            writer.WriteAttributeString("method", "text")
            writer.WriteAttributeString("version", "4.0")
            writer.WriteEndElement()

            'Begin writing the template 
            writer.WriteStartElement("xsl:template")
            writer.WriteAttributeString("match", "/")

            'The template writes the text that is output file 
            ' First add the Columns headers
            For ii = 0 To sHeaders.Length - 1
                writer.WriteString("""")

                'Strip out the XML and create a singleton 
                writer.WriteStartElement("xsl:value-of")
                ' The apostrophes make the header a string literal, so it is output as text and
                ' not evaluated as a path.
                writer.WriteAttributeString("select", "'" & sHeaders(ii) & "'")
                writer.WriteEndElement()
                writer.WriteString("""")

                'Append a comma to separate the values
                If ii <> sFileds.Length - 1 Then
                    writer.WriteString(IIf(FormatType = ExportFormat.CSV, ",", vbTab))
                End If
            Next

            'Add the records output
            'Write out a body = foreach Export/Values
            writer.WriteStartElement("xsl:for-each")
            writer.WriteAttributeString("select", "Export/Values")
            ' Each record is preceded by CRLF, which also ends the header line.
            writer.WriteString(vbCrLf)
            'Write out the fields as the value in the Select clause.

            'Note that the sequence order for the xmlreaer is based on the Xsl

            For ii = 0 To sFileds.Length - 1
                writer.WriteString("""")

                'Write an XSL value-of command based on the Select clause
                writer.WriteStartElement("xsl:value-of")
                ' The column name is used as an XPath child selector, so it must be a valid
                ' element name in the data set's XML.
                writer.WriteAttributeString("select", sFileds(ii))
                writer.WriteEndElement()
                writer.WriteString("""")

                'Append a comma to separate the values
                If ii <> sFileds.Length - 1 Then
                    writer.WriteString(IIf(FormatType = ExportFormat.CSV, ",", vbTab))
                End If
            Next

            'Close the for-each and template tags
            writer.WriteEndElement()
            writer.WriteString(vbCrLf)
            writer.WriteEndElement()
            writer.WriteString(vbCrLf)
            writer.WriteEndElement()
            writer.WriteEndDocument()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Only CSV and Clipboard are tested by the export code. Any other value is written to a file
    ''' with tab separators.
    ''' </summary>
    Public Enum ExportFormat
        CSV = 1
        Excel = 2
        Clipboard = 3
    End Enum

    Private Sub mnuCountDS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCountDS.Click
        ' FillGrid binds a DataTable to this grid.
        MsgBox(CType(Me.DataSource, DataTable).Rows.Count & " Rows")
    End Sub

    Private Sub mnuZoomitem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuZoomitem.Click
        ' FormattedValue gives the cell text as displayed.
        Zoom(Me.CurrentCell.FormattedValue)
    End Sub

    ''' <summary>
    ''' The zoom form is modeless, so several can be open at once; clsDatagrid uses it too.
    ''' </summary>
    Friend Shared Sub Zoom(ByVal strText As String)
        Dim fZoom As New frmZoom
        fZoom.txtZoom.Text = strText
        fZoom.Show()
    End Sub

End Class
