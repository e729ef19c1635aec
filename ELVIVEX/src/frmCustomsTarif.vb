' Edits one T_CustomsTarif row in a dialog. Load passes a select for that row to FillForm when
' intID is nonzero. SaveData sends an UPDATE for a nonzero intID, or otherwise an INSERT whose new
' identity is written back to intID. The Save button closes the form with DialogResult OK only
' when SaveData succeeds.
Option Strict Off
Option Explicit On
Partial Public Class frmCustomsTarif

    ''' <summary>
    ''' Key of the edited row, where zero means a new record; set it before the form loads.
    ''' </summary>
    Public intID As Integer

	Public Sub New()
		MyBase.New()

		'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
		InitializeComponent()

		'Fügen Sie Initialisierungen unterhalb des Aufrufs InitializeComponent() hinzu.
	End Sub

    Public Function SaveData() As Boolean
        Dim blvorhanden As Boolean
        Dim strSQL As String


        ' Only Custtarif_n is required, and an empty value stops the save before any SQL is built.
        If txtCusttarif_n.Text = "" Then
            MsgBox("Please insert Custtarif_n")
            Return False
        End If

        If Me.intID <> 0 Then

            strSQL = "Update T_CustomsTarif set "
            strSQL = strSQL & "Custtarif_n=" & TxtToDB(txtCusttarif_n.Text) & ", "
            strSQL = strSQL & "DescDE=" & TxtToDB(txtDescDE.Text) & ", "
            strSQL = strSQL & "DescEN=" & TxtToDB(txtDescEN.Text) & ", "
            strSQL = strSQL & "ZollBeschreibung=" & TxtToDB(txtZollBeschreibung.Text) & ", "
            strSQL = strSQL & "Category=" & TxtToDB(txtCategory.Text) & " "
            strSQL = strSQL & "where ID= " & intID

            blvorhanden = ExecuteSQL(strSQL, 30)

        Else

            strSQL = "insert into T_CustomsTarif ( Custtarif_n,DescDE,DescEN,ZollBeschreibung,Category) values("
            strSQL = strSQL & TxtToDB(txtCusttarif_n.Text) & ", "
            strSQL = strSQL & TxtToDB(txtDescDE.Text) & ", "
            strSQL = strSQL & TxtToDB(txtDescEN.Text) & ", "
            strSQL = strSQL & TxtToDB(txtZollBeschreibung.Text) & ", "
            strSQL = strSQL & TxtToDB(txtCategory.Text) & ") "

            blvorhanden = ExecuteSQL(strSQL, 30)

            If blvorhanden = True Then
                ' Runs only after a successful insert, so a second SaveData on the same form
                ' updates that row instead of inserting again.
                intID = CInt(GetWert("SELECT @@IDENTITY"))
            End If
        End If

        Return blvorhanden


    End Function

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub


    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        If Me.SaveData = True Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub frmCustomsTarif_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' An Integer compared with Nothing is compared with 0, so a zero intID skips loading and
        ' leaves the form blank.
        If intID <> Nothing Then

            Dim strSQL As String

            strSQL = "SELECT Custtarif_n,DescDE,DescEN,ZollBeschreibung,Category "
            strSQL = strSQL & "FROM T_CustomsTarif where T_CustomsTarif.ID = " & intID

            FillForm(strSQL, Me)

        End If

    End Sub
End Class
