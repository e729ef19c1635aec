''' <summary>
''' Dialog shown after login that reads the database version from T_Parameter and the client version
''' from AppSettingsManager, compares them, and tells the user whether to install a new client or
''' run the synchronisation. The setup path is prefilled from the "Setp" parameter and can be
''' changed through the file dialog. Every button closes the form: the synchronisation button passes
''' on frmReplikation's result, and the setup and end buttons return Cancel.
''' </summary>
Public Class frmAfterLoginVersion
    Inherits System.Windows.Forms.Form


    Private Sub btnSetupPfad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetupPfad.Click
        If dlgOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Only the text box changes here; btnSetup_Click runs whatever path the box holds when
            ' it is clicked.
            txtSetup.Text = dlgOpen.FileName
        End If
    End Sub

    Private Sub btnSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetup.Click
        Try
            ' Shell does not wait, so the dialog closes while setup is still running. A missing
            ' file raises an error here.
            Shell(txtSetup.Text, AppWinStyle.MinimizedFocus)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Fehler beim Setup ausführen")
        End Try
        ' Cancel is returned whether or not setup could start.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnSynchro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSynchro.Click
        Dim frm As New frmReplikation
        ' The replication dialog's result is passed on to the caller.
        Me.DialogResult = frm.ShowDialog()
        Me.Close()
    End Sub

    Private Sub btnEnde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnde.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmAfterLoginVersion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtDBVersion.Text = GetWert("select Value from T_Parameter where PrgValue='Vers'")
        txtFEVersion.Text = AppSettingsManager.strGetVersion
        txtSetup.Text = strGetParameter("Setp")

        ' Compares each dot-separated part as a number, so "1.10" counts as higher than "1.9". Equal
        ' versions take the Else message.
        If CompareVersion(txtDBVersion.Text, txtFEVersion.Text) > 0 Then
            lblMeldung.Text = "Ihre Datenbank ist neuer als Ihr Client. Sie sollten eine neue Version installieren. (Button1)"
        Else
            lblMeldung.Text = "Ihr Client ist neuer als Ihre Datenbank. Sie sollten die Synchronisation ausführen. (Button2)"
        End If

    End Sub

    ''' <summary>
    ''' Returns a positive number when A is higher, a negative one when B is higher, and 0 when they
    ''' are equal. Missing parts count as "0", so "1.2" equals "1.2.0", and "2.10" against "2.9"
    ''' gives a positive result at the second part.
    ''' </summary>
    Private Function CompareVersion(ByVal strVersionA As String, ByVal strVersionB As String) As Integer
        Dim strTeileA() As String = strVersionA.Split("."c)
        Dim strTeileB() As String = strVersionB.Split("."c)
        For i As Integer = 0 To Math.Max(strTeileA.Length, strTeileB.Length) - 1
            Dim strTeilA As String = "0"
            Dim strTeilB As String = "0"
            If i < strTeileA.Length Then strTeilA = strTeileA(i)
            If i < strTeileB.Length Then strTeilB = strTeileB(i)
            Dim intTeilA, intTeilB As Integer
            If Integer.TryParse(strTeilA, intTeilA) AndAlso Integer.TryParse(strTeilB, intTeilB) Then
                ' The first differing part decides the result, and later parts are never looked
                ' at.
                If intTeilA <> intTeilB Then Return intTeilA.CompareTo(intTeilB)
            Else
                ' If either part is not an integer, both are compared as text by character code,
                ' so "2a" against "2" is positive.
                Dim intVergleich As Integer = String.CompareOrdinal(strTeilA, strTeilB)
                If intVergleich <> 0 Then Return intVergleich
            End If
        Next
        Return 0
    End Function


End Class
