''' <summary>
''' Edits a machine's status history. On load, the SysStatus list is filled from active 'MSta'
''' master data, and the grid lists the machine's T_Machine_UpDown rows newest first. The form then
''' either loads one history row or defaults the date to now. Saving runs in one transaction: it
''' either updates an existing history row, or sets T_Machine's current status and copies it into a
''' new history row. Callers set intMachID, and intID when editing, before the form loads.
''' </summary>
Public Class frmMachineStatus
    Public intMachID As Integer
    ''' <summary>
    ''' A value of zero or less means a new entry; a positive value is the T_Machine_UpDown row
    ''' being edited.
    ''' </summary>
    Public intID As Integer

    ''' <summary>
    ''' Returns True only if every statement succeeded; it then commits, otherwise it rolls back, so
    ''' T_Machine and its history never change only in part.
    ''' </summary>
    Function SaveData() As Boolean
        Dim strSQl As String
        Dim blnResult As Boolean

        BeginTransaction()

        If intID > 0 Then
            ' T_Machine is overwritten only when its current Status_d matches the edited
            ' history row; otherwise only the history row changes.
            If GetWert("Select count(*) from T_Machine inner join T_Machine_UpDown on T_Machine.ID=T_Machine_UpDown.Mach_ID and T_Machine.Status_d=T_Machine_UpDown.Status_d where T_Machine.ID= " & intMachID & " and T_Machine_UpDown.ID= " & intID) = 1 Then
                strSQl = "Update T_Machine set "
                strSQl = strSQl & "Status_d=" & TxtToDB(txtStatus_d.Text) & ", "
                strSQl = strSQl & "SysStatus=" & TxtToDB(cboSysStatus.Text) & " "
                strSQl = strSQl & "where ID= " & intMachID

                blnResult = (ExecuteSQL(strSQl, 30))
            Else
                ' Skipping the master update counts as success, so the history update below alone
                ' decides the result.
                blnResult = True
            End If


            strSQl = "Update T_Machine_UpDown set "
            strSQl = strSQl & "Status_d=" & TxtToDB(txtStatus_d.Text) & ", "
            strSQl = strSQl & "SysStatus=" & TxtToDB(cboSysStatus.Text) & ", "
            strSQl = strSQl & "Order_n=" & TxtToDB(txtOrder_n.Text) & " "
            strSQl = strSQl & "where ID= " & intID
            blnResult = blnResult And (ExecuteSQL(strSQl, 30))
        Else
            ' T_Machine must be updated before the insert, because the insert copies Status_d and
            ' SysStatus from it; in the reverse order, history would get the old status.
            strSQl = "Update T_Machine set "
            strSQl = strSQl & "Status_d=" & TxtToDB(txtStatus_d.Text) & ", "
            strSQl = strSQl & "SysStatus=" & TxtToDB(cboSysStatus.Text) & " "
            strSQl = strSQl & "where ID= " & intMachID
            blnResult = (ExecuteSQL(strSQl, 30))

            strSQl = "insert into T_Machine_UpDown ( Mach_ID,Status_d,SysStatus,Order_n) "
            strSQl = strSQl & "select ID,Status_d,SysStatus,"
            strSQl = strSQl & TxtToDB(txtOrder_n.Text) & " from T_Machine "
            strSQl = strSQl & "where ID= " & intMachID
            blnResult = blnResult And (ExecuteSQL(strSQl, 30))
        End If

        If blnResult = True Then
            Call CommitTransaction()
        Else
            Call RollbackTransaction()
        End If

        SaveData = blnResult
    End Function

    Private Sub btnAbbrechen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        ' Only a successful save sets OK; setting DialogResult closes a form shown with
        ' ShowDialog, so after a failure it stays open.
        If SaveData() = True Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub frmMachineStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboSysStatus.DataSource = GetDataSet("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='MSta' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboSysStatus.DisplayMember = "GLong"
        cboSysStatus.ValueMember = "GLong"

        Call FillDet()

        If intID > 0 Then
            FillForm("Select * from T_Machine_UpDown where ID=" & intID, Me)
        Else
            txtStatus_d.Value = Now()      ' Value: Mono takes Text only in the picker's own format
        End If

    End Sub

    Sub FillDet()
        Dim strSQl As String

        strSQl = "Select T_Machine_UpDown.ID,Status_d,SysStatus,Order_n "
        strSQl = strSQl & "from T_Machine_UpDown where Mach_ID=" & intMachID

        FillGrid(strSQl & " order by Status_d desc", grdListe)
        ' Column 0 holds the row ID; a width of 0 hides it from view while keeping it in the grid.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 100
    End Sub

    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        ' On each repaint, the current row is selected again so it stays highlighted; the check
        ' matters because an empty grid has no current row to select.
        If grdListe.VisibleRowCount > 0 Then grdListe.Select(grdListe.CurrentCell.RowNumber)
    End Sub
End Class
