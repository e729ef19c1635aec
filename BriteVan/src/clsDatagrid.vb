''' <summary>
''' Data grid that ELVIVEX fills from SQL; strGetSelID lists the selected rows' keys. Its right-click
''' menu is the one of clsDataGridView, working on the bound table.
''' </summary>
Public Class clsDatagrid
    Inherits System.Windows.Forms.DataGrid
    Public strSQLCom, strCon, strDateFormat As String
    Private WithEvents mnuExportXL As New MenuItem("Export Excel"), mnuExportcsv As New MenuItem("Export csv"), mnuExportZW As New MenuItem("Export Clipboard"), mnuCountDS As New MenuItem("Count Rows"), mnuZoomitem As New MenuItem("Zoom item")
    Private mnuContext As New ContextMenu(New MenuItem() {mnuExportXL, mnuExportcsv, mnuExportZW, mnuCountDS, mnuZoomitem})

    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()
        Container.Add(Me)
    End Sub

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Mono's DataGrid starts editing the current cell on entering even when a read-only grid has no row to edit,
    ''' and fails (e.g. frmSpesenProjekt's empty list, its first control); .NET edits nothing there.
    ''' </summary>
    Protected Overrides Sub OnEnter(ByVal e As EventArgs)
        If [ReadOnly] AndAlso VisibleRowCount = 0 Then Exit Sub
        MyBase.OnEnter(e)
    End Sub

    ''' <summary>
    ''' Mono's DataGrid reports row 0 for an empty list, whose cells read DBNull; .NET reports -1, and the forms'
    ''' row checks (CurrentRowIndex &lt; 0 only beeps) rest on that.
    ''' </summary>
    Public Shadows Property CurrentRowIndex() As Integer
        Get
            If ListManager Is Nothing OrElse ListManager.Count = 0 Then Return -1
            Return MyBase.CurrentRowIndex
        End Get
        Set(ByVal value As Integer)
            MyBase.CurrentRowIndex = value
        End Set
    End Property

    ''' <summary>
    ''' Values of column intCol of the selected rows, joined by commas for an SQL IN list, e.g.
    ''' "4,9"; no selected row gives "".
    ''' </summary>
    Public Function strGetSelID(ByVal intCol As Integer) As String
        Dim strIDs As String = ""
        For intRow As Integer = 0 To BindingContext(DataSource, DataMember).Count - 1
            If IsSelected(intRow) Then strIDs &= IIf(strIDs = "", "", ",") & Item(intRow, intCol).ToString
        Next
        Return strIDs
    End Function

    ''' <summary>
    ''' The table that FillGrid binds: DataMember of the DataSet.
    ''' </summary>
    Private Function dtGetTable() As DataTable
        Return CType(DataSource, DataSet).Tables(DataMember)
    End Function

    Private Sub clsDatagrid_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            mnuContext.Show(Me, e.Location)
        End If
    End Sub

    ''' <summary>
    ''' Headers in row 0, the bound table's rows below, as clsDataGridView.GetData gives them.
    ''' </summary>
    Private Sub mnuExportXL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExportXL.Click
        Dim dtTable As DataTable = dtGetTable()
        Dim dtaArray(dtTable.Rows.Count, dtTable.Columns.Count - 1) As Object
        For i As Integer = 0 To dtTable.Columns.Count - 1
            dtaArray(0, i) = dtTable.Columns(i).ColumnName
            For ii As Integer = 0 To dtTable.Rows.Count - 1
                dtaArray(ii + 1, i) = dtTable.Rows(ii)(i)
            Next
        Next
        clsDataGridView.ExportXL(dtaArray)
    End Sub

    Private Sub mnuExportcsv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExportcsv.Click
        Dim strPath As New SaveFileDialog
        If strPath.ShowDialog = Windows.Forms.DialogResult.OK Then
            clsDataGridView.Export(dtGetTable, clsDataGridView.ExportFormat.CSV, strPath.FileName)
        End If
    End Sub

    Private Sub mnuExportZW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExportZW.Click
        clsDataGridView.Export(dtGetTable, clsDataGridView.ExportFormat.Clipboard, "")
    End Sub

    Private Sub mnuCountDS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCountDS.Click
        MsgBox(dtGetTable.Rows.Count & " Rows")
    End Sub

    Private Sub mnuZoomitem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuZoomitem.Click
        clsDataGridView.Zoom(Me(CurrentCell).ToString)
    End Sub
End Class
