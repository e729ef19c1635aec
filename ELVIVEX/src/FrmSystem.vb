' Edits one T_System record and the price-list lines attached to it. intID ties everything
' together: if it is set before Load, the fields and grid are filled from that row, and SaveData
' either updates that row or inserts a new one and then takes over the new identity. The grid
' lists T_SystemPriceList lines for intID. Edit, new and delete act on the hidden ID in column 0
' and then refresh the grid through FillDet. Print is separate: it builds a filtered data set
' across all systems and passes it to the combit report component.
Imports combit
Imports combit.ListLabel11

Public Class frmSystem
    ''' <summary>
    ''' Zero means a record not yet saved; any other value is the T_System row being edited.
    ''' </summary>
    Public intID As Integer  'übernahme der ID

#Region "Standard Methoden"
    Public Function SaveData() As Boolean 'speichern

        ' An empty name stops the save before any query runs. SaveData is never assigned on this
        ' path, so it returns False, and btnNeu reads that as failure.
        If txtSystem.Text = "" Then
            MsgBox("Please insert System")

            Exit Function

        End If

        Dim intResult As Integer
        Dim strSql As String

        ' On update, the duplicate query excludes the row's own ID, so saving an unchanged name
        ' passes. Quotes are doubled for the literal, e.g. a name A'B is sent as 'A''B'.
        If intID <> 0 Then

            'Update
            intResult = GetWert("Select ID From T_System where System = " & "'" & Replace(txtSystem.Text, "'", "''") & "' and ID <> " & intID)
            If intResult > 0 Then
                MsgBox("System allready exsist")
                Exit Function
            End If
            ' Only the System name is validated; Part_n and Description are written as entered,
            ' formatted by TxtToDB.
            strSql = "Update T_System set "
            strSql = strSql & "System=" & TxtToDB(txtSystem.Text) & ", "
            strSql = strSql & "Part_n=" & TxtToDB(txtPart_n.Text) & ", "
            strSql = strSql & "Description=" & TxtToDB(txtDescription.Text) & " "
            strSql = strSql & "where ID= " & intID
            ' The result of ExecuteSQL (timeout argument 30) becomes SaveData's return value.
            SaveData = ExecuteSQL(strSql, 30)
        Else

            'Insert
            intResult = GetWert("Select ID From T_System where System = " & "'" & Replace(txtSystem.Text, "'", "''") & "'")
            ' The duplicate check on the System name runs on insert and on update.
            If intResult > 0 Then
                MsgBox("System allready exsist")
                Exit Function
            End If
            strSql = "insert into T_System ( System,Part_n,Description) values("
            strSql = strSql & TxtToDB(txtSystem.Text) & ", "
            strSql = strSql & TxtToDB(txtPart_n.Text) & ", "
            strSql = strSql & TxtToDB(txtDescription.Text) & ") "

            SaveData = ExecuteSQL(strSql, 30)

            ' After an insert, intID takes the new row's identity value, so later saves
            ' update this row and new lines attach to it.
            If SaveData Then
                'aktuelle ID in intID schreiben und für alle manipulationen verwenden
                intID = GetWert("SELECT @@IDENTITY")
            End If
        End If

    End Function
    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        'Abbruch
        Me.Close()

    End Sub
    Private Sub frmSystem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strSql As String

        ' Fields load only for an existing record. FillDet still runs when intID is 0 and then
        ' filters on Syst_ID = 0.
        If intID <> 0 Then

            strSql = "Select T_System.* From T_System where ID = " & intID
            FillForm(strSql, Me)

        End If

        Call FillDet()

    End Sub
    Public Sub FillDet()

        Dim strSql As String

        ' The column order here must match the width settings below and the column-0 reads in the
        ' edit and delete handlers.
        strSql = "Select T_SystemPriceList.ID,QtySug,T_Part.Part_n,ItemDesc,(GLong) as Categorie,T_Part.ListPrice From T_SystemPriceList "
        strSql = strSql & "Inner Join T_Part ON (T_SystemPriceList.Part_ID = T_Part.ID) "
        strSql = strSql & "Inner Join T_MasterData ON (T_SystemPriceList.Cate_ID = T_MasterData.ID) "
        strSql = strSql & "Where T_SystemPriceList.Syst_ID = " & intID
        FillGrid(strSql, grdListe)

        ' Width 0 hides the ID column but keeps its value readable through grdListe.Item.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 40
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 200
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 200
        grdListe.TableStyles(0).GridColumnStyles(5).Width = 90
    End Sub

#End Region
    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        If SaveData() = False Then Exit Sub
    End Sub
    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        ' Each repaint reselects the current row so it stays highlighted. The guard avoids
        ' touching CurrentCell when no rows are shown.
        If grdListe.VisibleRowCount > 0 Then
            grdListe.Select(grdListe.CurrentCell.RowNumber)
        End If
    End Sub
    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        Dim frm As New frmSystemPriceList
        ' CurrentRowIndex is -1 when there is no row, and the button only beeps.
        If grdListe.CurrentRowIndex >= 0 Then
            frm.intID = grdListe.Item(grdListe.CurrentRowIndex, 0)
            frm.intSystID = Me.intID
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then FillDet()
        Else
            Beep()
        End If
        ' The form is disposed explicitly because a form shown with ShowDialog is not disposed
        ' when it closes.
        frm.Dispose()

    End Sub
    Private Sub btnNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNeu.Click
        ' Saving first gives a new record a real intID before a line is attached to it. If
        ' validation or a duplicate blocks the save, no dialog opens.
        If SaveData() = False Then Exit Sub
        Dim frm As New frmSystemPriceList
        frm.txtQtySug.Text = 1
        frm.intSystID = Me.intID
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then FillDet()
        frm.Dispose()
    End Sub
    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click

        If grdListe.CurrentRowIndex >= 0 Then
            ' Answering No aborts. Yes deletes by the hidden ID and reloads the grid.
            If MsgBox("Do you really want to delete this line? ", MsgBoxStyle.YesNo + MsgBoxStyle.Critical) = MsgBoxResult.No Then Exit Sub
            ExecuteSQL("delete from T_SystemPriceList where ID=" & grdListe.Item(grdListe.CurrentRowIndex, 0), 30)
            FillDet()
        Else
            Beep()
        End If

    End Sub

    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        btnBearbeiten.PerformClick()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        MsgBox("ACHTUNG: Preise können länder- bzw. kundenspezifisch sein, ggf. über Excel anpassen!")

        ' Blank filters become "%" so LIKE matches anything, and the text boxes keep that value
        ' afterwards. A blank contract becomes "0", so only rows whose Consumable matches 0 are
        ' printed.
        If txtSystemtype.Text = "" Then txtSystemtype.Text = "%"
        If txtPartn.Text = "" Then txtPartn.Text = "%"
        If txtCateg.Text = "" Then txtCateg.Text = "%"
        If txtContract.Text = "" Then txtContract.Text = "0"

        ' The query is not limited to intID: it covers every system matching the filters, ordered
        ' by category and then part number.
        llaReport.DataSource = GetDataSet("Select T_System.System,T_MasterData.GLong,T_Part.Part_n,T_Part.ItemDesc," & _
                                          "T_Part.Consumable,T_Part.Listprice,T_SystemPriceList.QtySug From T_SystemPriceList " & _
                                          "Inner Join T_System on (T_SystemPriceList.Syst_ID = T_System.ID) " & _
                                          "Inner Join T_Part on (T_SystemPriceList.Part_ID = T_Part.ID) " & _
                                          "Inner Join T_MasterData on (T_SystemPriceList.Cate_ID = T_MasterData.ID) " & _
                                          "Where (T_System.System Like '" & Replace(txtSystemtype.Text, "'", "''") & "') AND " & _
                                          "(T_Part.Part_n Like '" & Replace(txtPartn.Text, "'", "''") & "') AND " & _
                                          "(T_MasterData.GLong Like '" & Replace(txtCateg.Text, "'", "''") & "') AND " & _
                                          "(T_Part.Consumable Like '" & Replace(txtContract.Text, "'", "''") & "') Order By T_MasterData.GLong,T_Part.Part_n")

        ' The layout file is taken from the application path. Output goes straight to preview,
        ' without the file or print-option dialogs.
        llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\SparePartsList.lst"
        llaReport.AutoShowSelectFile = False
        llaReport.AutoShowPrintOptions = False
        llaReport.ConvertCRLF = True
        llaReport.AutoDestination = LlPrintMode.Preview

        Try
            ' Holding Ctrl while clicking opens the report designer instead of printing.
            If Control.ModifierKeys = Keys.Control Then
                llaReport.Design()
            Else
                llaReport.Print()
            End If

        Catch ex As Exception
            ' Any failure with an empty result set is reported as no search results; otherwise the
            ' exception text is shown.
            If llaReport.DataSource.Tables(0).Rows.Count = 0 Then
                MsgBox("Keine Suchergebnisse!")
            Else
                MsgBox(ex.Message)
            End If


        End Try
    End Sub

End Class
