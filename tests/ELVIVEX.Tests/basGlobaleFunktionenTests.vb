Imports ELVIVEX

Public Class basGlobaleFunktionenTests
    <Fact>
    Public Sub TxtToDB_QuotesTextAndStoresEmptyAsNull()
        Assert.Equal("'O''Brien'", basGlobaleFunktionen.TxtToDB("O'Brien"))
        Assert.Equal("NULL", basGlobaleFunktionen.TxtToDB(""))
        Assert.Equal("Null", basGlobaleFunktionen.TxtToDB(DBNull.Value))
    End Sub
End Class
