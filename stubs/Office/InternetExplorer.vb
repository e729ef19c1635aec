' Stand-in for Internet Explorer's automation object (ProgId InternetExplorer.Application), with the members that
' frmStart calls. It records the addresses it is asked to show in InternetExplorer.log beside the program.
Namespace Stubs.InternetExplorer
    <ProgId("InternetExplorer.Application")>
    Public Class Application
        Public Visible As Boolean

        Public Sub Navigate(ByVal URL As String)
            Protokoll("InternetExplorer.log", "Navigate " & URL)
        End Sub
    End Class
End Namespace
