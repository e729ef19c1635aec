''' <summary>
''' Cell, value and the brushes and font a SetCellFormat handler chooses for painting it.
''' </summary>
Public Class DataGridFormatCellEventArgs
    Inherits EventArgs
    Public Row, Column As Integer
    Public CurrentCellValue As Object
    Public BackBrush, ForeBrush As Brush
    Public TextFont As Font
    Public BackBrushDispose, ForeBrushDispose, TextFontDispose As Boolean
    Public UseBaseClassDrawing As Boolean = True

    Public Sub New(ByVal row As Integer, ByVal col As Integer, ByVal cellValue As Object)
        Me.Row = row
        Me.Column = col
        Me.CurrentCellValue = cellValue
    End Sub
End Class
