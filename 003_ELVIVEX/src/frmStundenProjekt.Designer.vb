<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStundenProjekt
    Inherits System.Windows.Forms.Form
    Friend WithEvents cboProj, cboTyp As New BriteVan.clsComboBox
    Friend WithEvents txtBeschreibung, txtStunden As New TextBox
End Class
