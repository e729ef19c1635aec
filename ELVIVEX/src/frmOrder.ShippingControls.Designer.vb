Partial Class frmOrder
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnChangeAllQuantity As System.Windows.Forms.Button
    Friend WithEvents txtSumme As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnNonbook As System.Windows.Forms.Button
    Friend WithEvents btnShipAllQty As System.Windows.Forms.Button
    Friend WithEvents btnPrintRepairshipper As System.Windows.Forms.Button
    Friend WithEvents cboSystem As System.Windows.Forms.ComboBox
    Friend WithEvents lblSYSTEM As System.Windows.Forms.Label
    Friend WithEvents btnSelectToCopy As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtReportRemark As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnServiceOrder As System.Windows.Forms.Button
    Friend WithEvents btnBackToStock As System.Windows.Forms.Button

End Class
