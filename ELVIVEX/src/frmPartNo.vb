''' <summary>
''' Dialog for entering a part number: OK closes with DialogResult OK, Close closes without setting
''' it, and typing keeps a space after the fifteenth character.
''' </summary>
Public Class frmPartNo

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub
    Private Sub txtPart_n_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPart_n.TextChanged
        If txtPart_n.Text.Length > 15 Then
            ' For example, "ABCDEFGHIJKLMNOP" becomes "ABCDEFGHIJKLMNO P"; the Text assignment
            ' raises this event again, which then stops because index 15 is a space.
            If txtPart_n.Text.Substring(15, 1) <> " " Then
                txtPart_n.Text = txtPart_n.Text.Substring(0, 15) & " " & txtPart_n.Text.Substring(15)
                ' Replacing Text resets the caret, so it is moved back to the end.
                txtPart_n.SelectionStart = Len(txtPart_n.Text)
                txtPart_n.ScrollToCaret()
            End If
        End If
    End Sub
End Class
