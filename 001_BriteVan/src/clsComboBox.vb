''' <summary>
''' Combo box that shows the bound rows' columns side by side in its drop-down.
''' </summary>
Public Class clsComboBox
    Inherits System.Windows.Forms.ComboBox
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
End Class
