''' <summary>
''' PictureBox that shows a hand cursor while the mouse is over it and the default cursor once the
''' mouse leaves, so the picture reads as clickable.
''' </summary>
Public Class clsLinkPictureBox
    Inherits System.Windows.Forms.PictureBox

    Private Sub clsLinkPictureBox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub clsLinkPictureBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
End Class
