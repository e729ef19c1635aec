''' <summary>
''' A dialog for creating or editing one record of a kind chosen by strType. The caller sets intID,
''' strType and frmListe before the form loads. On load, the branch for strType sets the captions
''' and length limits. When intID is nonzero, it also fills the fields from the database through
''' GetWert. On save, the matching branch builds an update statement (intID nonzero) or an insert
''' statement and runs it with ExecuteSQL. It then makes frmListe reload its grid, and the dialog
''' closes only after an insert.
''' </summary>
Public Class frmStammEingabe
    ''' <summary>
    ''' Zero means a new record. Any other value is the ID of the row being edited.
    ''' </summary>
    Public intID As Integer
    ''' <summary>
    ''' Type code that picks the branch in both handlers. "Anre", "Wrhs" and "Links" have their own
    ''' branches. Any other code is handled generically and resolved through PrgType in
    ''' T_MasterType.
    ''' </summary>
    Public strType As String
    ''' <summary>
    ''' The calling list form. It must expose a LoadGrid method, which is invoked by name after each
    ''' save.
    ''' </summary>
    Public frmListe As Form

    Private Sub btnAbbrechen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        ' Only txtEingabe is checked. The other fields may be left empty.
        If txtEingabe.Text = "" Then
            MsgBox(strType & " muß gefüllt werden")
            Exit Sub
        Else
            Select Case strType
                Case "Anre"
                    If intID <> 0 Then
                        ' For "Anre", txtSort goes into GLong and the main text goes into Zusatz,
                        ' unlike the other types. Single quotes are doubled so the text stays
                        ' inside the SQL literal, so O'Neil is written as O''Neil.
                        ExecuteSQL("update T_MasterData set GLong = '" & Replace(txtSort.Text, "'", "''") & "', Zusatz = '" & Replace(txtEingabe.Text, "'", "''") & "', Aktiv = " & ChkToDB(chkAktiv.Checked) & " where ID = " & intID, 30)
                    Else
                        ' Type_ID is fetched first with its own GetWert query and then
                        ' concatenated into the insert.
                        ExecuteSQL("insert into T_MasterData (GLong,Zusatz,Type_ID,Aktiv) Values('" & Replace(txtSort.Text, "'", "''") & "','" & Replace(txtEingabe.Text, "'", "''") & "'," & GetWert("Select ID from T_Mastertype where PrgType='Anre'") & "," & ChkToDB(chkAktiv.Checked) & ")", 30)
                    End If
                Case "Wrhs"
                    If intID <> 0 Then
                        ' Warehouses live in their own table, which has no Aktiv column, so the
                        ' checkbox is not stored.
                        ExecuteSQL("update T_Warehouse set Warehouse = '" & Replace(txtSort.Text, "'", "''") & "', Description = '" & Replace(txtEingabe.Text, "'", "''") & "' where ID = " & intID, 30)
                    Else
                        ExecuteSQL("insert into T_Warehouse (Warehouse,Description) Values('" & Replace(txtSort.Text, "'", "''") & "','" & Replace(txtEingabe.Text, "'", "''") & "')", 30)
                    End If
                Case "Links"
                    If intID <> 0 Then
                        ExecuteSQL("update T_MasterData set GShort = '" & Replace(txtSort.Text, "'", "''") & "', GLong = '" & Replace(txtEingabe.Text, "'", "''") & "', Aktiv = " & ChkToDB(chkAktiv.Checked) & " where ID = " & intID, 30)
                    Else
                        ' New links are filed under the type whose PrgType is 'WPag', not 'Links'.
                        ExecuteSQL("insert into T_MasterData (GShort,GLong,Type_ID,Aktiv) Values('" & Replace(txtSort.Text, "'", "''") & "','" & Replace(txtEingabe.Text, "'", "''") & "'," & GetWert("Select ID from T_Mastertype where PrgType='WPag'") & "," & ChkToDB(chkAktiv.Checked) & ")", 30)
                    End If
                Case Else
                    If intID <> 0 Then
                        ' These three codes edit a row of T_MasterType itself rather than
                        ' T_MasterData, and no Aktiv value is written.
                        If strType = "Kenz" Or strType = "KenE" Or strType = "MaTy" Then
                            ExecuteSQL("update T_MasterType set GType = '" & Replace(txtEingabe.Text, "'", "''") & "', Zusatz = " & TxtToDB(txtZusatz.Text) & ", Sort = " & TxtToDB(txtSort.Text) & " where ID = " & intID, 30)
                        Else
                            ' The optional fields go through TxtToDB, while GLong is quoted
                            ' directly because it is required to be non-empty.
                            ExecuteSQL("update T_MasterData set GLong='" & Replace(txtEingabe.Text, "'", "''") & "', Aktiv = " & ChkToDB(chkAktiv.Checked) & ", Sort = " & TxtToDB(txtSort.Text) & ", Zusatz = " & TxtToDB(txtZusatz.Text) & ", GShort = " & TxtToDB(txtGshort.Text) & " where ID=" & intID, 30)
                        End If

                    Else
                        ' Every generic insert targets T_MasterData, including for "Kenz", "KenE"
                        ' and "MaTy", with Type_ID looked up from strType.
                        ExecuteSQL("insert into T_MasterData (GShort,GLong,Type_ID,Aktiv,Sort,Zusatz) Values('" & Replace(txtGshort.Text, "'", "''") & "','" & Replace(txtEingabe.Text, "'", "''") & "'," & GetWert("Select ID from T_Mastertype where PrgType='" & Replace(strType, "'", "''") & "'") & "," & ChkToDB(chkAktiv.Checked) & "," & TxtToDB(txtSort.Text) & "," & TxtToDB(txtZusatz.Text) & ")", 30)
                    End If
            End Select
            ' Refreshes the caller's grid after any save, whether it was an insert or an update.
            MethodInvoke(frmListe, "LoadGrid")
            ' After an update the dialog stays open for further edits. After an insert it closes,
            ' because intID is still 0 and a second click would insert another row.
            If intID = 0 Then Me.Close()
        End If

    End Sub

    Private Sub frmStammEingabe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Disabled by default. "Anre" enables it only when editing, "Links" and generic types
        ' enable it, and "Wrhs", "Kenz", "KenE" and "MaTy" leave it disabled.
        chkAktiv.Enabled = False
        Select Case strType
            Case "Anre"
                Me.Text = "Anrede"
                lblSort.Text = "Anrede"
                lblEingabe.Text = "Briefanrede"
                txtSort.Enabled = True
                If intID <> 0 Then
                    chkAktiv.Enabled = True
                    txtSort.Text = GetWert("Select GLong from T_MasterData where ID = " & intID)
                    txtEingabe.Text = GetWert("Select Zusatz from T_MasterData where ID = " & intID)
                    ' The stored Aktiv value returned by GetWert is used directly as the
                    ' condition.
                    If GetWert("Select Aktiv from T_MasterData where ID = " & intID) Then
                        chkAktiv.Checked = True
                    Else
                        chkAktiv.Checked = False
                    End If
                End If
                txtSort.MaxLength = 30
                txtEingabe.MaxLength = 100
            Case "Wrhs"
                Me.Text = "Warehouse"
                lblSort.Text = "Name"
                lblEingabe.Text = "Description"
                txtSort.Enabled = True
                If intID <> 0 Then
                    txtSort.Text = GetWert("Select Warehouse from T_Warehouse where ID = " & intID)
                    txtEingabe.Text = GetWert("Select Description from T_Warehouse where ID = " & intID)
                End If
                txtSort.MaxLength = 50
                txtEingabe.MaxLength = 200
            Case "Links"
                Me.Text = "Linkpflege"
                lblSort.Text = "Name"
                lblEingabe.Text = "Link"
                txtSort.Enabled = True
                chkAktiv.Enabled = True
                If intID <> 0 Then
                    txtSort.Text = GetWert("Select GShort from T_MasterData where ID = " & intID)
                    txtEingabe.Text = GetWert("Select GLong from T_MasterData where ID = " & intID)
                    If GetWert("Select Aktiv from T_MasterData where ID = " & intID) Then
                        chkAktiv.Checked = True
                    Else
                        chkAktiv.Checked = False
                    End If
                End If
                txtSort.MaxLength = 30
                txtEingabe.MaxLength = 100
            Case Else
                ' "Kenz" and "KenE" get short limits of 4 and 20 characters. Every other generic
                ' type, "MaTy" included, allows 250 characters of text and keeps the designer
                ' limit on txtSort.
                If strType = "Kenz" Or strType = "KenE" Then
                    txtSort.MaxLength = 4
                    txtEingabe.MaxLength = 20
                Else
                    txtEingabe.MaxLength = 250
                End If
                ' The caption comes from the GType of the T_MasterType row whose PrgType equals
                ' the type code.
                Dim tmpType As String = GetWert("Select GType from T_MasterType where PrgType = '" & Replace(strType, "'", "''") & "'")
                Me.Text = tmpType
                lblEingabe.Text = tmpType
                lblSort.Text = "Sort"
                lblGshort.Text = "Short"
                ' Sort stays read-only here and is re-enabled below only for types stored in
                ' T_MasterData.
                txtSort.Enabled = False

                ' These codes read the T_MasterType row, matching the update target in the save
                ' handler. The loads run even when intID is 0.
                If strType = "Kenz" Or strType = "KenE" Then
                    txtSort.Text = GetWert("Select Sort from T_MasterType where ID = " & intID)
                    txtEingabe.Text = GetWert("Select GType from T_MasterType where ID = " & intID)
                    txtZusatz.Text = GetWert("Select Zusatz from T_MasterType where ID = " & intID)
                ElseIf strType = "MaTy" Then
                    txtEingabe.Text = GetWert("Select GType from T_MasterType where ID = " & intID)
                    txtSort.Text = GetWert("Select Sort from T_MasterType where ID = " & intID)
                    txtZusatz.Text = GetWert("Select Zusatz from T_MasterType where ID = " & intID)
                Else
                    ' Any remaining type edits a T_MasterData row, with every field editable and
                    ' the active flag loaded.
                    chkAktiv.Enabled = True
                    txtSort.Enabled = True
                    If intID <> 0 Then
                        txtEingabe.Text = GetWert("Select GLong from T_MasterData where ID = " & intID)
                        txtSort.Text = GetWert("Select Sort from T_MasterData where ID = " & intID)
                        txtZusatz.Text = GetWert("Select Zusatz from T_MasterData where ID = " & intID)
                        txtGshort.Text = GetWert("Select GShort from T_MasterData where ID = " & intID)
                        If GetWert("Select Aktiv from T_MasterData where ID = " & intID) Then
                            chkAktiv.Checked = True
                        Else
                            chkAktiv.Checked = False
                        End If
                    End If
                End If
        End Select
    End Sub
End Class
