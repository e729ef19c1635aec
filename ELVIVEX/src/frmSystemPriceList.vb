' A dialog edits one T_SystemPriceList row, which links a system, a part, a category and a
' suggested quantity. The caller sets intID (nonzero to edit an existing row) and intSystID before
' showing the dialog. On load it fills the category combo and, for an existing row, fills the form
' from the joined row. A part is picked either through a search dialog or by typing a part number
' that is checked against T_Part; both paths set intPartID and the display fields. Saving updates
' or inserts the row and ends the dialog with OK.
Imports System.ComponentModel

Public Class frmSystemPriceList

    ''' <summary>
    ''' Zero means a new row. SaveData sets it after a successful insert, so a second save updates
    ''' that row instead of inserting another.
    ''' </summary>
    Public intID As Integer
    ''' <summary>
    ''' Nothing in this form assigns it, so the caller must set it before saving.
    ''' </summary>
    Public intSystID As Integer
    Public intPartID As Integer

    Public Function SaveData() As Boolean
        Dim strSQL As String

        If intID <> 0 Then
            strSQL = "Update T_SystemPriceList set "
            strSQL &= "Syst_ID=" & NumToDB(intSystID) & ", "
            strSQL &= "Part_ID=" & NumToDB(intPartID) & ", "
            strSQL &= "Cate_ID=" & NumToDB(cboCate.SelectedValue) & ", "
            strSQL &= "QtySug=" & NumToDB(txtQtySug.Text) & " "
            strSQL &= "where ID= " & intID
            SaveData = ExecuteSQL(strSQL, 30)
        Else
            strSQL = "insert into T_SystemPriceList ( Syst_ID,Part_ID,Cate_ID,QtySug) values("
            strSQL &= NumToDB(intSystID) & ", "
            strSQL &= NumToDB(intPartID) & ", "
            strSQL &= NumToDB(cboCate.SelectedValue) & ", "
            strSQL &= NumToDB(txtQtySug.Text) & ") "

            SaveData = ExecuteSQL(strSQL, 30)
            If SaveData Then
                ' The new row's identity is read back so that later saves take the update branch.
                intID = GetWert("SELECT @@IDENTITY")
            End If
        End If
    End Function

    Public Sub FillCbos()
        '--- fill Categorie
        cboCate.DataSource = GetDataSet("Select T_MasterData.ID,GLong from T_MasterType Inner Join T_MasterData ON (T_MasterData.Type_ID = T_MasterType.ID) Where T_MasterType.PrgType = 'CatP'").Tables(0)
        cboCate.DisplayMember = "GLong"
        cboCate.ValueMember = "ID"

        cboCate.ColumnWidthCol.Add(0, 0)
        cboCate.ColumnWidthCol.Add(1, 200)
    End Sub

    Private Sub frmSystemPriceList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillCbos()
        If intID <> 0 Then
            Dim strSQL As String
            '---Laden der Daten aus der DB
            strSQL = "Select * From T_SystemPriceList "
            strSQL &= "Inner Join T_Part ON (T_SystemPriceList.Part_ID = T_Part.ID) "
            strSQL &= "Inner Join T_MasterData ON (T_SystemPriceList.Cate_ID = T_MasterData.ID) "
            strSQL &= "Where T_SystemPriceList.ID = " & intID
            FillForm(strSQL, Me)

            ' FillForm is not relied on for the part key, so it is reloaded here; saving without
            ' picking another part then keeps the stored part.
            intPartID = GetWert("select Part_ID from T_SystemPriceList where ID = " & intID)
        End If

    End Sub

    Private Sub btnItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItem.Click
        Dim frmPartSuchen As New frmPartSuchenklein
        If frmPartSuchen.ShowDialog() = DialogResult.OK Then
            ' Grid columns 0 to 3 of the current row are read as part ID, part number, description
            ' and list price.
            intPartID = frmPartSuchen.grdListe.Item(frmPartSuchen.grdListe.CurrentRowIndex, 0)

            txtPart_n.Text = mvs(frmPartSuchen.grdListe.Item(frmPartSuchen.grdListe.CurrentRowIndex, 1))
            txtItemDesc.Text = mvs(frmPartSuchen.grdListe.Item(frmPartSuchen.grdListe.CurrentRowIndex, 2))
            txtListPrice.Text = mvs(frmPartSuchen.grdListe.Item(frmPartSuchen.grdListe.CurrentRowIndex, 3))

            '--- Load Consumable
            chkConsumable.Checked = GetWert("select Consumable from T_Part where ID = " & intPartID)
            txtPopUp.Text = mvs(GetWert("select PopUp from T_Part where ID = " & intPartID))
        End If
        ' The search dialog is disposed whether or not a part was chosen.
        frmPartSuchen.Dispose()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        ' Only the part number and quantity are required; the category is passed on as selected.
        If txtPart_n.Text = "" Or txtQtySug.Text = "" Then
            MsgBox("Please insert Part_n and Qty")
        Else
            '--- Daten speichern
            If SaveData() Then
                ' Setting DialogResult ends the modal dialog. If the save fails, the form stays
                ' open.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub txtPart_n_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPart_n.Validating
        '--- Find Part in T_Part
        Dim ds As DataSet = GetDataSet("Select * from T_Part where Part_n='" & Replace(txtPart_n.Text, "'", "''") & "'")

        ' Setting e.Cancel keeps focus in the box until the part number is found. If several rows
        ' match, the first one is used.
        If ds.Tables(0).Rows.Count = 0 Then
            MsgBox("Part: " & txtPart_n.Text & " not found")
            e.Cancel = True
        Else
            intPartID = ds.Tables(0).Rows(0)("ID")
            txtItemDesc.Text = mvs(ds.Tables(0).Rows(0)("ItemDesc"))
            txtListPrice.Text = mvs(ds.Tables(0).Rows(0)("ListPrice"))
            chkConsumable.Checked = ds.Tables(0).Rows(0)("Consumable")
            txtPopUp.Text = mvs(ds.Tables(0).Rows(0)("PopUp"))
        End If
    End Sub
End Class
