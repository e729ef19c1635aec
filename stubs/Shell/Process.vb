' Stand-in for System.Diagnostics.Process.Start(document, folder or URL), compiled into ELVIVEX as source so that
' the program's calls bind to it: Mono's shell execute on Linux runs only executables and never reaches the
' desktop's opener. Start hands the name to the opener beside the program (xdg-open in this folder), which
' records it in Opened.log and hands it on to the machine's xdg-open when there is one.
Namespace Global.System.Diagnostics
    Friend Class Process
        Public Shared Function Start(ByVal fileName As String) As Process
            Shell("""" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "xdg-open") & """ """ & fileName & """", AppWinStyle.NormalFocus)
            Return Nothing
        End Function
    End Class
End Namespace
