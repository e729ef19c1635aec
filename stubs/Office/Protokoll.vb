' Record kept by the stand-ins for host programs (Excel, Word, Outlook, Notes, Internet Explorer): one line per
' request, appended to a log file beside the program.
Namespace Stubs
    Friend Module basProtokoll
        Friend Sub Protokoll(ByVal strDatei As String, ByVal strText As String)
            IO.File.AppendAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, strDatei), Format(Now, "yyyy-MM-dd HH:mm:ss") & vbTab & strText & vbLf)
        End Sub
    End Module
End Namespace
