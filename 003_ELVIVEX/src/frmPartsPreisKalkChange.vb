Public Class frmPartsPreisKalkChange
    Inherits Form
    Public intID As Integer
End Class
