''' <summary>
''' Edits one text value kept in Tel.txt under AppSettingsManager.AppPath: loading fills the text
''' box from the file, saving overwrites the file and closes, and cancelling closes without writing.
''' </summary>
Public Class frmArbeitsplatz
    Inherits System.Windows.Forms.Form

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        ' Create truncates an existing file, so the saved text fully replaces the old contents.
        Dim mFile As New System.IO.FileStream(AppSettingsManager.AppPath & "Tel.txt", IO.FileMode.Create)
        Dim mWriter As New System.IO.StreamWriter(mFile)
        mWriter.Write(txtTel.Text)
        ' Closing the writer flushes the text and also closes the file stream.
        mWriter.Close()
        Me.Close()
    End Sub

    Private Sub frmArbeitsplatz_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' OpenOrCreate makes an empty file if none exists, so the box starts blank.
        Dim mFile As New System.IO.FileStream(AppSettingsManager.AppPath & "Tel.txt", IO.FileMode.OpenOrCreate)
        Dim mReader As New System.IO.StreamReader(mFile)
        txtTel.Text = mReader.ReadToEnd()
        mReader.Close()
    End Sub

End Class
