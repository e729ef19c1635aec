Public Class frmInvoiceCreditType
    Inherits Form
    Public intAbschlag As Integer
    Friend txtAbschlag As New TextBox
    Friend optInstalment, optNormal As New RadioButton
End Class
