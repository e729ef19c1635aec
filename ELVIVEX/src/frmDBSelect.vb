Imports System.Windows.Forms

''' <summary>
''' Lets the user pick one entry from lstDB, which AppSettingsManager.FillClientList fills on load.
''' Both the Select button and a double-click close the form with OK, but only when an entry is
''' selected.
''' </summary>
Public Class frmDBSelect

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        ' The button returns OK only with an entry chosen. Otherwise it beeps and stays open.
        If lstDB.SelectedIndex = -1 Then
            Beep()
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub lstDB_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstDB.DoubleClick
        ' A double-click with no entry selected returns silently, without the button's beep.
        If lstDB.SelectedIndex = -1 Then
            Return
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub frmDBSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AppSettingsManager.FillClientList(lstDB)
    End Sub
End Class
