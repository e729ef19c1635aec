Public Class frmPartsPreisKalkFaktor
    Inherits Form
    Public intID As Integer
End Class
