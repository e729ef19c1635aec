Partial Class clsDataGridView
    Inherits System.Windows.Forms.DataGridView

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.mnuContext = New System.Windows.Forms.ContextMenu
        Me.mnuExportXL = New System.Windows.Forms.MenuItem
        Me.mnuExportcsv = New System.Windows.Forms.MenuItem
        Me.mnuExportZW = New System.Windows.Forms.MenuItem
        Me.mnuCountDS = New System.Windows.Forms.MenuItem
        Me.mnuZoomitem = New System.Windows.Forms.MenuItem
        '
        'mnuContext
        '
        Me.mnuContext.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuExportXL, Me.mnuExportcsv, Me.mnuExportZW, Me.mnuCountDS, Me.mnuZoomitem})
        Me.mnuContext.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'mnuExportXL
        '
        Me.mnuExportXL.Index = 0
        Me.mnuExportXL.Text = "Export Excel"
        '
        'mnuExportcsv
        '
        Me.mnuExportcsv.Index = 1
        Me.mnuExportcsv.Text = "Export csv"
        '
        'mnuExportZW
        '
        Me.mnuExportZW.Index = 2
        Me.mnuExportZW.Text = "Export Clipboard"
        '
        'mnuCountDS
        '
        Me.mnuCountDS.Index = 3
        Me.mnuCountDS.Text = "Count Rows"
        '
        'mnuZoomitem
        '
        Me.mnuZoomitem.Index = 4
        Me.mnuZoomitem.Text = "Zoom item"
    End Sub

    Friend WithEvents mnuContext As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuExportXL As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExportcsv As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExportZW As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCountDS As System.Windows.Forms.MenuItem
    Friend WithEvents mnuZoomitem As System.Windows.Forms.MenuItem

End Class
