''' <summary>
''' Edits one T_Part_Structure row, which links part Part_ID to a second part PaDe_ID with a
''' position, quantity and optional flag. The caller sets intID (0 for a new row), intPartID for new
''' rows, and frmListe before showing the form. Load either reads the existing row or prepares
''' defaults. btnItem picks the linked part through a search dialog. SaveData updates or inserts the
''' row, then refreshes the calling form.
''' </summary>
Public Class frmBOMDetail
    Public intID As Integer
    Public intPartID As Integer
    Public intPaDeID As Integer
    Public frmListe As Form

    Private Sub btnItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItem.Click
        Dim x As New frmPartSuchenklein()

        If x.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Column 0 of the selected search row is taken as the part ID, and column 1 as the
            ' text shown on the button.
            intPaDeID = x.grdListe(x.grdListe.CurrentRowIndex, 0)
            btnItem.Text = x.grdListe(x.grdListe.CurrentRowIndex, 1)
        End If
    End Sub

    Private Sub frmBOMDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If intID <> 0 Then
            ' For an existing row, both part IDs are reloaded from the database, overriding any
            ' values the caller set.
            intPartID = GetWert("select Part_ID from T_Part_Structure where ID = " & intID)
            intPaDeID = GetWert("select PaDe_ID from T_Part_Structure where ID = " & intID)
            btnItem.Text = GetWert("select Part_n from T_Part where ID = " & intPaDeID)

            FillForm("select * from T_Part_Structure where ID = " & intID, Me)
        Else
            ' New rows get the next position after the highest one for this part, e.g. a highest
            ' Pos of 30 gives 31.
            txtPos.Text = mvn(GetWert("select max(Pos) from T_Part_Structure where Part_ID = " & intPartID)) + 1
            txtQty.Text = 1
        End If
    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Function SaveData() As Boolean
        Dim strSQL As String
        Dim boolOK As Boolean

        If intID <> 0 Then
            strSQL = "Update T_Part_Structure set "
            strSQL = strSQL + "PaDe_ID=" + IDToDB(intPaDeID) + ", "
            strSQL = strSQL + "Pos=" + NumToDB(txtPos.Text) + ", "
            strSQL = strSQL + "Qty=" + NumToDB(txtQty.Text) + ", "
            strSQL = strSQL + "Optional=" + ChkToDB(chkOptional.Checked) + " "
            strSQL = strSQL & "where ID=" & intID

            boolOK = ExecuteSQL(strSQL, 30)
        Else
            strSQL = "insert into T_Part_Structure (Part_ID,PaDe_ID,Pos,Qty,Optional) values("
            strSQL = strSQL + IDToDB(intPartID) + ", "
            strSQL = strSQL + IDToDB(intPaDeID) + ", "
            strSQL = strSQL + NumToDB(txtPos.Text) + ", "
            strSQL = strSQL + NumToDB(txtQty.Text) + ", "
            strSQL = strSQL + ChkToDB(chkOptional.Checked) + ") "
            boolOK = ExecuteSQL(strSQL, 30)
            If boolOK Then
                ' @@IDENTITY returns the last identity value on the connection, so intID now holds
                ' the new row's ID and later saves run as updates.
                intID = GetWert("SELECT @@IDENTITY")
            End If
        End If

        If boolOK Then
            Try
                ' The refresh only succeeds when frmListe is a frmPart. Any error is shown but
                ' does not change the returned result.
                CType(frmListe, frmPart).FillBOM()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If

        Return boolOK
    End Function

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        If SaveData() = False Then Exit Sub
    End Sub
End Class
