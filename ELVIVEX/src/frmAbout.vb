''' <summary>
''' An about dialog that, on load, shows a caption with the version string and date from
''' AppSettingsManager. Clicking the homepage link passes the label text to Process.Start, which
''' opens it with the shell's default handler. The close button closes the form.
''' </summary>
Public Class frmAbout
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "


#End Region

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

    Private Sub lblHompage_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHompage.LinkClicked
        System.Diagnostics.Process.Start(lblHompage.Text)
    End Sub

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblCaption.Text = "FW CURE Version: " & AppSettingsManager.strGetVersionLong & " vom: " & AppSettingsManager.datAppDate
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub
End Class
