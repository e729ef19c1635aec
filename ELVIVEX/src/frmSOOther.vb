''' <summary>
''' A dialog for editing one cost row in T_Order_Det_W_Cost that belongs to a work record. On load,
''' a nonzero intID fills the controls from that row and reloads intWorkID from it; with intID zero
''' the form starts empty. Saving builds an UPDATE or INSERT from the controls and intWorkID. After
''' an insert it reads the new identity back into intID, so a later save updates the same row. intID
''' must be set before the form loads for an existing row to be shown.
''' </summary>
Public Class frmSOOther
    Inherits System.Windows.Forms.Form
    Public intID As Integer
    Public intWorkID As Integer


#Region " Windows Form Designer generated code "

	Public Sub New()
		MyBase.New()

		'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
		InitializeComponent()

		'Hinzufügen von Initialisierungen nach dem InitializeComponent()-Aufruf.

	End Sub


#End Region

    Private Sub txtDay_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDay_d.Validating
        blnDate(Me.txtDay_d, e)

    End Sub

    Public Function SaveData() As Boolean


		' Zero marks a row not yet stored; any other value is the ID of an existing row to update.
		If Me.intID <> 0 Then

            Dim strUpdate As String
            strUpdate = "Update T_Order_Det_W_Cost set "
            strUpdate = strUpdate & "Work_ID=" & NumToDB(Me.intWorkID) & ", "
            strUpdate = strUpdate & "Day_d=" & TxtToDB(Me.txtDay_d.Text) & ", "
            strUpdate = strUpdate & "Description=" & TxtToDB(Me.txtDescription.Text) & ", "
            strUpdate = strUpdate & "Cost=" & NumToDB(Me.txtCost.Text) & " "
			strUpdate = strUpdate & "where ID= " & Me.intID

			SaveData = ExecuteSQL(strUpdate, 30)
		Else

            Dim strInsert As String
            strInsert = "insert into T_Order_Det_W_Cost ( Work_ID,Day_d,Description,Cost) values("
            strInsert = strInsert & NumToDB(Me.intWorkID) & ", "
            strInsert = strInsert & TxtToDB(Me.txtDay_d.Text) & ", "
            strInsert = strInsert & TxtToDB(Me.txtDescription.Text) & ", "
            strInsert = strInsert & NumToDB(Me.txtCost.Text) & ") "


            SaveData = ExecuteSQL(strInsert, 30)

            If SaveData Then
				' This runs right after the insert so intID holds the new row's key and the next
				' save updates that row instead of inserting another.
				Me.intID = GetWert("SELECT @@IDENTITY")
            End If
        End If



	End Function

	Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
		Me.DialogResult = Windows.Forms.DialogResult.Cancel
		Me.Close()
	End Sub

	Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
		Dim blnOK As Boolean

		blnOK = SaveData

		' On failure DialogResult is left unset, so the dialog stays open for correction.
		If blnOK Then
			Me.DialogResult = Windows.Forms.DialogResult.OK
		End If


	End Sub

	Private Sub frmSOOther_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

		If Me.intID <> 0 Then
            Dim sql As String
            sql = "SELECT T_Order_Det_W_Cost.*"
            sql = sql & "FROM T_Order_Det_W_Cost where T_Order_Det_W_Cost.ID = " & Me.intID

			Call FillForm(sql, Me)
			' intWorkID is taken from the stored row, replacing any value the caller set.
			Me.intWorkID = GetWert("Select Work_ID from T_Order_Det_W_Cost where T_Order_Det_W_Cost.ID = " & Me.intID)

		End If

	End Sub
End Class
