Imports ELVIVEX

Public Class basGlobaleFunktionenTests
    <Fact>
    Public Sub TxtToDB_QuotesTextAndStoresEmptyAsNull()
        ' A single quote inside the text is doubled and the whole text is wrapped in quotes.
        Assert.Equal("'O''Brien'", basGlobaleFunktionen.TxtToDB("O'Brien"))
        Assert.Equal("NULL", basGlobaleFunktionen.TxtToDB(""))
        ' DBNull gives "Null" while an empty string gives "NULL".
        Assert.Equal("Null", basGlobaleFunktionen.TxtToDB(DBNull.Value))
    End Sub

    <Fact>
    Public Sub blnWartung_NoMaintenanceWithoutADate()
        OpenDB()
        ' Clears the DBWa date through a parameter.
        ExecuteMitParametern("update T_Parameter set Value=? where PrgValue='DBWa'", "")
        Try
            Assert.False(basGlobaleFunktionen.blnWartung())
        Finally
            ' Runs even when the assertion fails, so later tests never see an empty DBWa value.
            ExecuteMitParametern("update T_Parameter set Value=? where PrgValue='DBWa'", "31.12.2099")
        End Try
    End Sub
End Class
