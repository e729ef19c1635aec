Namespace Global.BriteVan
    ''' <summary>
    ''' frmSO calls TxtToDB under this name; the calls go on to ELVIVEX's own TxtToDB, so both names
    ''' convert alike.
    ''' </summary>
    Module basGlobaleFunktionen
        Public Function TxtToDB(ByVal varField As Object) As String
            Return Global.ELVIVEX.basGlobaleFunktionen.TxtToDB(varField)
        End Function
    End Module
End Namespace
