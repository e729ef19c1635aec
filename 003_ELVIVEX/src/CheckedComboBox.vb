Public Class CheckedComboBox
    Inherits ComboBox
    Public CheckOnClick As Boolean
    Public ValueSeparator As String = ", "
    Public CheckedItems As New List(Of CCBoxItem)
End Class
