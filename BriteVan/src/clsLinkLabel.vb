''' <summary>
''' Label that behaves like a text link: when the mouse enters it switches to the shared underlined
''' font, red text and a hand cursor, and when the mouse leaves it goes back to the regular font,
''' black text and the default cursor.
''' </summary>
Public Class clsLinkLabel
    Inherits System.Windows.Forms.Label

    Private Shared ReadOnly fntHover As New System.Drawing.Font("Tahoma", 10, FontStyle.Underline, GraphicsUnit.Point, CType(0, Byte))
    Private Shared ReadOnly fntNormal As New System.Drawing.Font("Tahoma", 10, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))

    Private Sub clsLinkLabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter
        Me.Font = fntHover
        Me.ForeColor = Color.Red
        Me.Cursor = Cursors.Hand
    End Sub


    Private Sub clsLinkLabel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave
        Me.Font = fntNormal
        Me.ForeColor = Color.Black
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Raises Click from code, but only while the label is enabled, so a disabled link ignores the
    ''' call.
    ''' </summary>
    Public Overloads Sub PerformClick()
        If Enabled Then
            Me.OnClick(EventArgs.Empty)
        End If

    End Sub
End Class
