''' <summary>
''' The program's folder, version and the clients (database connection strings) named in ELVIVEX.exe.config.
''' </summary>
Public Class AppSettingsManager
    Public Shared ReadOnly Property AppPath() As String
        Get
            Return AppDomain.CurrentDomain.BaseDirectory
        End Get
    End Property

    Public Shared ReadOnly Property datAppDate() As Date
        Get
            Return IO.File.GetLastWriteTime(System.Reflection.Assembly.GetExecutingAssembly().Location).Date
        End Get
    End Property

    Public Shared Function strGetVersion() As String
        Return System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString(3)
    End Function

    Public Shared Function strGetVersionLong() As String
        Return System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString()
    End Function

    ''' <summary>
    ''' Connection string of the client named strKey.
    ''' </summary>
    Public Shared Function LoadAndGetValue(ByVal strKey As String) As String
        Dim cs As System.Configuration.ConnectionStringSettings = System.Configuration.ConfigurationManager.ConnectionStrings(strKey)
        If cs Is Nothing Then Return ""
        Return cs.ConnectionString
    End Function

    ''' <summary>
    ''' The clients of ELVIVEX.exe.config (under Mono an entry there has no Source but is IsPresent).
    ''' </summary>
    Public Shared Sub FillClientList(ByVal lstIn As ListBox)
        lstIn.Items.Clear()
        For Each cs As System.Configuration.ConnectionStringSettings In System.Configuration.ConfigurationManager.ConnectionStrings
            If cs.ElementInformation.Source IsNot Nothing OrElse cs.ElementInformation.IsPresent Then lstIn.Items.Add(cs.Name)
        Next
    End Sub
End Class
