''' <summary>
''' Edits one row of T_Machine_SystemConf, which links a part to a machine with a level, serial
''' number and comment. The caller sets intMachID and frmListe, and sets intID to a row ID to edit
''' or leaves it 0 to add a row. Load fills the level list and, for an existing row, fills the
''' fields and reloads the part and machine IDs. The part comes from the search dialog or from a
''' typed part number checked against T_Part, and both set intPartID. Saving needs that ID, writes
''' through SaveData, then refreshes the caller's list.
''' </summary>
Public Class frmSystemConfig
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Zero means a new row; any nonzero value is the ID of the row to update.
    ''' </summary>
    Public intID As Integer
    Public intPartID As Integer
    Public intMachID As Integer
    Public frmListe As frmMaschine

    Public Function SaveData() As Boolean
        Dim blnBack As Boolean
        Dim strSQL As String

        ' Only a row saved as level 1 asks, only other rows of this machine count, and the prompt
        ' appears only when exactly one of them holds level 1.
        If cboLevel.Text = "1" AndAlso CDbl(GetWert("Select count(*) from T_Machine_SystemConf where ID <> " & intID & " and Mach_ID=" & NumToDB(intMachID) & " and Level='1'")) = 1 Then
            ' Returning Nothing gives False, so nothing is written and the dialog stays open.
            If MsgBox("Es gibt bereits ein Teil mit Level System. Soll das überschrieben werden?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Return Nothing
            ' Moves this machine's level-1 rows to '2' so the saved row is the only one at level
            ' 1. This runs first as its own statement and stays even if the following write fails.
            ExecuteSQL("Update T_Machine_SystemConf set Level='2' where Level='1' and Mach_ID=" & NumToDB(intMachID), 30)
        End If

        ' Mach_ID is not changed here; only the part, level, serial number and comment are
        ' rewritten.
        If intID Then
            strSQL = "Update T_Machine_SystemConf set "
            strSQL = strSQL & "Part_ID=" & NumToDB(intPartID) & ", "
            strSQL = strSQL & "Level=" & TxtToDB(cboLevel.Text) & ", "
            strSQL = strSQL & "SN=" & TxtToDB(txtSN.Text) & ", "
            strSQL = strSQL & "Comment=" & TxtToDB(txtComment.Text) & " "
            strSQL = strSQL & "where ID= " & intID
            blnBack = ExecuteSQL(strSQL, 30)
        Else
            strSQL = "insert into T_Machine_SystemConf ( Mach_ID,Part_ID,Level,SN,Comment) values("
            strSQL = strSQL & NumToDB(intMachID) & ", "
            strSQL = strSQL & NumToDB(intPartID) & ", "
            strSQL = strSQL & TxtToDB(cboLevel.Text) & ", "
            strSQL = strSQL & TxtToDB(txtSN.Text) & ", "
            strSQL = strSQL & TxtToDB(txtComment.Text) & ") "
            blnBack = ExecuteSQL(strSQL, 30)
            If blnBack Then
                ' Keeping the new ID makes a second save update this row rather than insert
                ' another.
                intID = GetWert("SELECT @@IDENTITY")
            End If
        End If
        Return blnBack
    End Function

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        ' Closing checks the part field again; a dialog left without saving needs no valid part.
        txtPart_n.CausesValidation = False
        Me.Close()
    End Sub

    Private Sub frmSystemConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strSQL As String
        FillCbos()

        If intID Then
            strSQL = "SELECT T_Machine_SystemConf.*,Part_n, ItemDesc "
            strSQL = strSQL & "FROM T_Machine_SystemConf inner join T_Part on T_Machine_SystemConf.Part_ID=T_Part.ID where T_Machine_SystemConf.ID = " & intID

            FillForm(strSQL, Me)

            ' These IDs come from the stored row, so a save without picking another part writes
            ' the same values back.
            intPartID = GetWert("select Part_ID from T_Machine_SystemConf where ID = " & intID)
            intMachID = GetWert("select Mach_ID from T_Machine_SystemConf where ID = " & intID)
        End If
    End Sub

    Sub FillCbos()
        Dim dsC As DataSet

        ' Only active 'SysL' entries, sorted by GLong. GShort is both shown and stored, so
        ' cboLevel.Text is the Level string, e.g. "1".
        dsC = GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='SysL' and T_MasterData.Aktiv = 1 order by 2")
        cboLevel.DataSource = dsC.Tables(0)
        cboLevel.DisplayMember = "GShort"
        cboLevel.ValueMember = "GShort"
        cboLevel.ColumnWidthCol.Add(0, 20)
        cboLevel.ColumnWidthCol.Add(1, 80)
    End Sub


    Private Sub txtPart_n_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPart_n.Validating
        Dim dsP As DataSet
        ' Quotes are doubled to fit the SQL literal, e.g. O'Ring becomes O''Ring.
        dsP = GetDataSet("Select * from T_Part where Part_n='" & Replace(txtPart_n.Text, "'", "''") & "'")
        If dsP.Tables(0).Rows.Count = 0 Then
            MsgBox("Part: " & txtPart_n.Text & " not found")
            ' Keeps focus in the field until an existing part number is typed; only Item and Cancel
            ' may take it before that.
            e.Cancel = True
        Else
            ' If several parts share the number, the first row returned is used.
            txtItemDesc.Text = dsP.Tables(0).Rows(0)("ItemDesc")
            intPartID = dsP.Tables(0).Rows(0)("ID")
        End If
    End Sub

    Private Sub btnItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItem.Click
        Dim ob As frmPartSuchenklein
        ob = New frmPartSuchenklein
        If ob.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Grid columns 0, 1 and 2 of the selected row are read as ID, part number and
            ' description.
            intPartID = ob.grdListe.Item(ob.grdListe.CurrentRowIndex, 0)
            txtPart_n.Text = ob.grdListe.Item(ob.grdListe.CurrentRowIndex, 1)
            txtItemDesc.Text = ob.grdListe.Item(ob.grdListe.CurrentRowIndex, 2)
        End If
        ob.Dispose()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click

        ' intPartID stays 0 until a part is picked, typed or loaded, so saving is refused.
        If intPartID < 1 Then
            MsgBox("Please insert Part_n")
            Exit Sub
        End If

        If SaveData() Then
            Me.DialogResult = DialogResult.OK
        End If

        ' The list refreshes whether or not the save worked, and any error, such as an unset
        ' frmListe, is ignored.
        Try
            frmListe.FillSystemConfig()
        Catch ex As Exception

        End Try

    End Sub

End Class
