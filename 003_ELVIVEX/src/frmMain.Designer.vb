<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form
    Friend WithEvents mnuStammKen1, mnuStammKen2, mnuStammKen3, mnuStammKen4, mnuStammKen5, mnuStammKen10, mnuStammKen11 As New ToolStripMenuItem
End Class
