' A DataGrid text column that raises SetCellFormat before painting each cell, so a handler can
' supply brushes or a font, or turn off default drawing. Paint fills event args with the row, the
' column's index in its table style and the cell value, then raises the event. It swaps in any
' brushes the handler returned. If a font is set, it draws the text itself; otherwise the base
' class paints the cell. Last, it disposes whatever the handler flagged for disposal.
Imports System.Drawing
Public Class clsFormattableTextBoxColumn
    Inherits DataGridTextBoxColumn

    Public Event SetCellFormat As FormatCellEventHandler
    Protected Overrides Sub Paint( _
        g As Graphics, _
        bounds As System.Drawing.Rectangle, _
        source As CurrencyManager, _
        rowNum As Integer, _
        backBrush As Brush, _
        foreBrush As Brush, _
        alignToRight As Boolean _
    )
        Dim intColNumber As Integer
        Dim e As DataGridFormatCellEventArgs = Nothing
        ' The column index is this column's position in its table style, so a handler can tell
        ' columns apart.
        intColNumber = Me.DataGridTableStyle.GridColumnStyles.IndexOf(Me)
        e = New DataGridFormatCellEventArgs(rowNum, intColNumber, Me.GetColumnValueAtRow(source, rowNum))
        RaiseEvent SetCellFormat(Me, e)
        Dim baseclassPaint As Boolean = True

        If Not (e.BackBrush Is Nothing) Then
            backBrush = e.BackBrush
        End If

        If Not (e.ForeBrush Is Nothing) Then
            foreBrush = e.ForeBrush
        End If

        If Not (e.TextFont Is Nothing) Then
            g.FillRectangle(backBrush, bounds)
            Try
                Dim intFontWidth As Integer = Fix(Math.Ceiling(g.MeasureString("c", e.TextFont, 20, StringFormat.GenericTypographic).Width))
                Dim strText As String = Me.GetColumnValueAtRow(source, rowNum).ToString()
                ' The character count is the cell width divided by the width of "c", capped at the
                ' text length. For example, a width of 100 and a char width of 7 give about 14.29,
                ' which CInt rounds to 14.
                Dim intLen As Integer = CInt(Math.Min(strText.Length, (bounds.Width / intFontWidth)))
                Try
                    g.DrawString(strText.Substring(0, intLen), e.TextFont, foreBrush, bounds.X, bounds.Y + 2)
                Catch tmpErr As Exception
                    Console.WriteLine(tmpErr.Message.ToString())
                End Try
            Catch
            End Try
            ' Once custom text has been drawn, the base painting is skipped so it does not
            ' overwrite that text.
            baseclassPaint = False
        End If

        ' With no font and this flag cleared, the cell gets no drawing at all.
        If Not e.UseBaseClassDrawing Then
            baseclassPaint = False
        End If

        ' If we didn't do custom drawing, use the base class to draw the cell.
        If baseclassPaint = True Then
            MyBase.Paint(g, bounds, source, rowNum, backBrush, foreBrush, alignToRight)
        End If

        ' Disposal runs after both drawing paths, so the handler can hand over new brushes or
        ' fonts for a single cell.
        If Not (e Is Nothing) Then
            If e.BackBrushDispose Then
                e.BackBrush.Dispose()
            End If
            If e.ForeBrushDispose Then
                e.ForeBrush.Dispose()
            End If
            If e.TextFontDispose Then
                e.TextFont.Dispose()
            End If
        End If
    End Sub

End Class
