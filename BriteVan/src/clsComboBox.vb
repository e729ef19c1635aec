''' <summary>
''' Combo box that shows the bound rows' columns side by side in its drop-down.
''' </summary>
Public Class clsComboBox
    Inherits System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Column index -> width in the drop-down; width 0 hides the column.
    ''' </summary>
    Public ColumnWidthCol As New SortedList(Of Integer, Integer)

    Public Enum SQLFillModes
        Normal
    End Enum

    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()
        Container.Add(Me)
    End Sub

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Texts drawn for one item, each with its width: in the drop-down the item's columns by
    ''' column index, hidden ones left out; the edit part, a list without ColumnWidthCol or an
    ''' item that is no row show the display text over intWidth.
    ''' </summary>
    Public Function GetItemTexts(ByVal objItem As Object, ByVal blnEdit As Boolean, ByVal intWidth As Integer) As List(Of KeyValuePair(Of String, Integer))
        Dim lstTexts As New List(Of KeyValuePair(Of String, Integer))
        If blnEdit OrElse ColumnWidthCol.Count = 0 OrElse Not TypeOf objItem Is DataRowView Then
            lstTexts.Add(New KeyValuePair(Of String, Integer)(GetItemText(objItem), intWidth))
        Else
            For Each kvpCol In ColumnWidthCol
                If kvpCol.Value > 0 Then lstTexts.Add(New KeyValuePair(Of String, Integer)(CType(objItem, DataRowView)(kvpCol.Key).ToString, kvpCol.Value))
            Next
        End If
        Return lstTexts
    End Function

    Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
        e.DrawBackground()
        If e.Index >= 0 Then
            Dim intX As Integer = e.Bounds.X
            For Each kvpText In GetItemTexts(Items(e.Index), (e.State And DrawItemState.ComboBoxEdit) = DrawItemState.ComboBoxEdit, e.Bounds.Width)
                TextRenderer.DrawText(e.Graphics, kvpText.Key, e.Font, New Rectangle(intX, e.Bounds.Y, kvpText.Value, e.Bounds.Height), e.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                intX += kvpText.Value
            Next
        End If
        e.DrawFocusRectangle()
        MyBase.OnDrawItem(e)
    End Sub
End Class
