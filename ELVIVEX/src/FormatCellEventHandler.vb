''' <summary>
''' Defines the handler signature: any Sub taking a sender object and a DataGridFormatCellEventArgs
''' fits.
''' </summary>
Public Delegate Sub FormatCellEventHandler(ByVal sender As Object, ByVal e As DataGridFormatCellEventArgs)
