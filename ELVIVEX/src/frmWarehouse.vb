''' <summary>
''' Edits one warehouse record. On load, when intID is set, a query for that row and its address
''' text is passed to FillForm with this form. Saving builds an UPDATE or INSERT from the text boxes
''' and the chosen address ID, then refreshes the list form. An address is chosen through a search
''' dialog, and double-clicking the address box opens that address in its own window.
''' </summary>
Public Class frmWarehouse
    Public intID As Integer
    ''' <summary>
    ''' Set in btnSite_Click from the search dialog; until an address is picked it stays 0, and that
    ''' 0 is what gets written as Adre_ID.
    ''' </summary>
    Private intAdreID As Integer
    Public frmListe As frmStammdaten

    Public Function SaveData() As Boolean
        Dim strSQL As String

        ' Zero marks a new record; after a successful insert intID takes the new identity, so a
        ' second save updates that row instead of inserting another.
        If intID <> 0 Then
            'datensatz ist bereits vorhanden --> Update
            strSQL = "Update T_Warehouse set "
            strSQL = strSQL & "Adre_ID=" & NumToDB(intAdreID) & ", "
            strSQL = strSQL & "Warehouse=" & TxtToDB(txtWarehouse.Text) & ", "
            strSQL = strSQL & "Description=" & TxtToDB(txtDescription.Text) & " "
            strSQL = strSQL & "where ID= " & intID
            SaveData = ExecuteSQL(strSQL, 30)
        Else
            'neuer Datensatz

            strSQL = "insert into T_Warehouse ( Adre_ID,Warehouse,Description) values("
            strSQL = strSQL & NumToDB(intAdreID) & ", "
            strSQL = strSQL & TxtToDB(txtWarehouse.Text) & ", "
            strSQL = strSQL & TxtToDB(txtDescription.Text) & ") "
            SaveData = ExecuteSQL(strSQL, 30)
            If SaveData = True Then intID = CInt(GetWert("SELECT @@IDENTITY"))

        End If

    End Function

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        If Not SaveData() Then Exit Sub
        ' Runs only after a successful save; frmListe must be set by whoever opens this form.
        frmListe.LoadGrid()
    End Sub

    Private Sub btnSite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSite.Click
        Dim frmMail As frmEmailSuchen
        frmMail = New frmEmailSuchen

        If frmMail.ShowDialog() = DialogResult.OK Then
            ' Column 0 of the grid's current row holds the address ID.
            intAdreID = CInt(frmMail.grdKunde.Item(frmMail.grdKunde.CurrentRowIndex, 0))
            txtAdre.Text = GetWert("SELECT dbo.GetAdreText(ID) as Adre FROM T_Adresse where T_Adresse.ID = " & intAdreID)
        End If
    End Sub

    Private Sub txtAdre_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdre.DoubleClick

        Dim frmKunde As New frmKunde

        frmKunde.MdiParent = MdiParent
        frmKunde.intID = intAdreID
        frmKunde.Show()

    End Sub

    Private Sub frmWarehouse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strSQL As String
        If intID <> 0 Then
            strSQL = "Select T_Warehouse.*, dbo.GetAdreText(Adre_ID) as Adre from T_Warehouse where T_Warehouse.ID = " & intID
            FillForm(strSQL, Me)
        End If
        SetBenutzerrechte()
    End Sub
    'setzt die benutzerrechte
    Private Sub SetBenutzerrechte()
        blnGetRecht("WarehousR")

        ' Without the write right the save button is disabled.
        If blnGetRecht("WarehousRW") <> True Then
            btnSpeichern.Enabled = False

        End If
    End Sub

End Class
