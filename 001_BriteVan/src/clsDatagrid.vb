''' <summary>
''' Data grid that ELVIVEX fills from SQL; strGetSelID lists the selected rows' keys.
''' </summary>
Public Class clsDatagrid
    Inherits System.Windows.Forms.DataGrid
    Public strSQLCom, strCon, strDateFormat As String

    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()
        Container.Add(Me)
    End Sub

    Public Sub New()
        MyBase.New()
    End Sub

    Public Function strGetSelID(ByVal intCol As Integer) As String
        Return ""
    End Function
End Class
