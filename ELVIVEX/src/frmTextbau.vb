''' <summary>
''' Edits a single text block record: on load it fills its controls from the row whose ID is intID,
''' and on save it updates that row or inserts a new one. The caller sets intID (0 for a new entry),
''' strType and frmListe before Show. After an insert, the new identity is kept in intID so that a
''' second save updates the record instead of inserting it again. A successful save reloads the list
''' form.
''' </summary>
Public Class frmTextbau
    Inherits System.Windows.Forms.Form

    Public intID As Integer
    Public strType As String
    Public frmListe As frmTextBauSuchen

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Function SaveData() As Boolean
        Dim intType_ID As Integer
        Dim ok As Boolean
        Dim strSQL As String

        ' Resolves strType to its T_Textbau_Typ ID, so the record is written under the type the
        ' list is filtered by.
        intType_ID = CInt(basDataAccess.GetWert("SELECT ID from T_Textbau_Typ where PrgType='" & strType & "'"))

        If intID <> 0 Then
            strSQL = "Update T_Textbau_Det set "
            strSQL += "GShort=" & TxtToDB(txtGShort.Text) & ", "
            strSQL += "Baustein=" & TxtToDB(txtBaustein.Text) & ", "
            strSQL += "Type_ID=" & NumToDB(intType_ID) & " "
            strSQL += "where ID= " & intID

            ok = basDataAccess.ExecuteSQL(strSQL, 30)
        Else
            strSQL = "insert into T_Textbau_Det ( GShort,Baustein,Type_ID) values("
            strSQL += TxtToDB(txtGShort.Text) & ", "
            strSQL += TxtToDB(txtBaustein.Text) & ", "
            strSQL += NumToDB(intType_ID) & ") "

            ok = basDataAccess.ExecuteSQL(strSQL, 30)

            ' @@IDENTITY returns the last identity value generated on the connection, here the new
            ' row's ID.
            If ok Then intID = CInt(basDataAccess.GetWert("SELECT @@IDENTITY"))

        End If
        Return ok
    End Function
    Private Sub frmTextbau_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sSQL As String

        ' When intID is 0, the controls stay empty for a new entry.
        If intID <> 0 Then
            sSQL = "SELECT T_Textbau_Det.* "
            sSQL += "FROM T_Textbau_Det where T_Textbau_Det.ID = " & intID
            basDataAccess.FillForm(sSQL, Me)
        End If


    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Close()

    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        ' If the save fails, the method returns and the form stays open with its input.
        If Not SaveData() Then Return

        Try
            ' Any exception from reloading the list, for example when frmListe is Nothing, is
            ' ignored, so the save still stands.
            frmListe.LoadGrid()

        Catch ex As Exception


        End Try

    End Sub

End Class
