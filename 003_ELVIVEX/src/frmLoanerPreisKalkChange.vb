Public Class frmLoanerPreisKalkChange
    Inherits Form
    Public intID, intRLE As Integer
    Public txtAdjustFactor, txtType As String
End Class
