''' <summary>
''' Shown at the start once the maintenance date (T_Parameter DBWa) has passed.
''' </summary>
Public Class frmDBWartung
    Private Sub frmDBWartung_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblWartung.Text = "The database maintenance has been due since " & strGetParameter("DBWa") & "." & vbCrLf & "Please inform your administrator."
    End Sub
End Class
