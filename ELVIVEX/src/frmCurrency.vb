''' <summary>
''' Edits one T_Currency row: Load fills the controls when intID is nonzero, and the save button
''' writes the currency and exchange rate, then has frmListe reload its grid. An intID of zero means
''' a new row; after a successful insert it holds the new key, so a later save updates that row
''' instead of inserting again. frmListe must be set before saving.
''' </summary>
Public Class frmCurrency
    Public intID As Integer
    Public frmListe As frmStammdaten

    Function SaveData() As Boolean
        Dim bolRueck As Boolean
        Dim strSQL As String

        If Me.intID <> 0 Then
            strSQL = "Update T_Currency set "
            strSQL = strSQL & "Currency=" & TxtToDB(Me.txtCurrency.Text) & ", "
            strSQL = strSQL & "ExRate=" & NumToDB(Me.txtExRate.Text) & " "
            strSQL = strSQL & "where ID= " & intID
            bolRueck = ExecuteSQL(strSQL, 30)
        Else
            strSQL = "insert into T_Currency ( Currency,ExRate) values("
            strSQL = strSQL & TxtToDB(Me.txtCurrency.Text) & ", "
            strSQL = strSQL & NumToDB(Me.txtExRate.Text) & ") "
            bolRueck = ExecuteSQL(strSQL, 30)
            If bolRueck Then Me.intID = CInt(GetWert("SELECT @@IDENTITY"))
        End If
        Return bolRueck
    End Function
    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        ' A failed save leaves the grid untouched; a successful one still keeps the form open.
        If Not SaveData() Then Exit Sub
        Me.frmListe.LoadGrid()
    End Sub

    Private Sub frmCurrency_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Me.intID <> 0 Then
            Dim strSQL As String = "Select * "
            strSQL = strSQL & "From T_Currency where T_Currency.ID = " & intID
            FillForm(strSQL, Me)
        End If
    End Sub

End Class
