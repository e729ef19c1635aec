' Stand-in for the List & Label 11 report engine (a renderer that cannot be had here).
Namespace combit.ListLabel11
    Public Enum LlPrintMode
        Export = 1
        Preview = 512
    End Enum

    Public Enum LlAutoMasterMode
        AsFields = 1
    End Enum

    Public Class ListLabel
        Public LicensingInfo As String
        Public AutoDesignerFile As String
        Public AutoShowSelectFile As Boolean
        Public AutoShowPrintOptions As Boolean
        Public ConvertCRLF As Boolean
        Public AutoDestination As LlPrintMode
        Public AutoMasterMode As LlAutoMasterMode
        Public DataSource As Object
        Public ExportOptions As New Dictionary(Of String, String)

        Public Sub SetDataBinding(ByVal dataSource As Object, ByVal dataMember As String)
            Me.DataSource = dataSource
        End Sub

        Public Sub Design()
        End Sub

        Public Sub Print()
        End Sub
    End Class
End Namespace

Namespace listlabel11unicode.LL
End Namespace
