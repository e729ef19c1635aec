''' <summary>
''' Edits one row of T_Machine_ContractConf, tied to a machine and a part, with level, serial
''' number, contract and warranty dates and a comment. The caller sets intID (zero for a new row)
''' and intMachID, and optionally frmListe, before the form loads. On load, the Level combo is
''' filled and, for an existing row, the fields and both ids are read back. A part picked in the
''' search dialog sets intPartID and the shown part text. Saving runs SaveData, which updates or
''' inserts the row, then asks frmListe to reload its contract list.
''' </summary>
Public Class frmMaschineContractConf
    ''' <summary>
    ''' Zero means a new row. Any other value is the row being edited, and a successful insert sets
    ''' it to the new identity.
    ''' </summary>
    Public intID As Integer
    Public intPartID As Integer
    Public intMachID As Integer
    Public frmListe As frmMaschine

    Public Sub New()
        MyBase.New()

        'Der Aufruf ist für den Windows-Formular-Designer erforderlich.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Each date box is checked by the shared blnDate helper, which gets the CancelEventArgs so it
    ''' can keep focus on a bad entry.
    ''' </summary>
    Private Sub txtContractStart_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtContractStart_d.Validating
        basGlobaleFunktionen.blnDate(txtContractStart_d, e)
    End Sub

    Private Sub txtContractEnd_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtContractEnd_d.Validating
        basGlobaleFunktionen.blnDate(txtContractEnd_d, e)
    End Sub

    Private Sub txtWarrstart_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtWarrstart_d.Validating
        basGlobaleFunktionen.blnDate(txtWarrstart_d, e)
    End Sub

    Private Sub txtWarrend_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtWarrend_d.Validating
        basGlobaleFunktionen.blnDate(txtWarrend_d, e)
    End Sub

    ''' <summary>
    ''' Returns False without touching the database when no part is chosen. Otherwise it returns the
    ''' result of ExecuteSQL.
    ''' </summary>
    Public Function SaveData() As Boolean

        If intPartID < 1 Then
            MsgBox("Please insert Part_n")
            Return False
        End If

        Dim blnret As Boolean
        Dim strSQL As String

        ' An Integer used as a condition is true for any nonzero value, so a set intID means
        ' update and zero means insert.
        If intID Then
            strSQL = "Update T_Machine_ContractConf set "
            strSQL = strSQL & "Mach_ID=" & NumToDB(intMachID) & ", "
            strSQL = strSQL & "Part_ID=" & NumToDB(intPartID) & ", "
            strSQL = strSQL & "Level=" & TxtToDB(cboLevel.SelectedValue) & ", "
            strSQL = strSQL & "SN=" & TxtToDB(txtSN.Text) & ", "
            strSQL = strSQL & "ContractStart_d=" & TxtToDB(txtContractStart_d.Text) & ", "
            strSQL = strSQL & "ContractEnd_d=" & TxtToDB(txtContractEnd_d.Text) & ", "
            strSQL = strSQL & "Warrstart_d=" & TxtToDB(txtWarrstart_d.Text) & ", "
            strSQL = strSQL & "Warrend_d=" & TxtToDB(txtWarrend_d.Text) & ", "
            strSQL = strSQL & "Comment=" & TxtToDB(txtComment.Text) & " "
            strSQL = strSQL & "where ID= " & intID
            blnret = basDataAccess.ExecuteSQL(strSQL, 30)
        Else
            ' The column list must stay in the same order as the values added below.
            strSQL = "insert into T_Machine_ContractConf ( Mach_ID,Part_ID,Level,SN,ContractStart_d,ContractEnd_d,Warrstart_d,Warrend_d,Comment) values("
            strSQL = strSQL & NumToDB(intMachID) & ", "
            strSQL = strSQL & NumToDB(intPartID) & ", "
            strSQL = strSQL & TxtToDB(cboLevel.SelectedValue) & ", "
            strSQL = strSQL & TxtToDB(txtSN.Text) & ", "
            strSQL = strSQL & TxtToDB(txtContractStart_d.Text) & ", "
            strSQL = strSQL & TxtToDB(txtContractEnd_d.Text) & ", "
            strSQL = strSQL & TxtToDB(txtWarrstart_d.Text) & ", "
            strSQL = strSQL & TxtToDB(txtWarrend_d.Text) & ", "
            strSQL = strSQL & TxtToDB(txtComment.Text) & ") "

            blnret = basDataAccess.ExecuteSQL(strSQL, 30)
            If blnret Then
                ' The identity is read only after a successful insert, so later saves from this
                ' form update the same row instead of inserting again.
                intID = basDataAccess.GetWert("SELECT @@IDENTITY")
            End If
        End If

        Return blnret
    End Function

    Sub FillCbos()
        cboLevel.DataSource = GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='SysL' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboLevel.DisplayMember = "GShort"
        ' Both the shown text and the stored value are GShort. GLong appears only as the second
        ' dropdown column.
        cboLevel.ValueMember = "GShort"
        cboLevel.ColumnWidthCol.Add(0, 20)
        cboLevel.ColumnWidthCol.Add(1, 80)

    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Columns 0, 1 and 2 of the search grid's current row are taken as the part ID, the part
    ''' number and the description.
    ''' </summary>
    Private Sub btnItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItem.Click
        Dim frm As New frmPartSuchenklein
        If frm.ShowDialog = DialogResult.OK Then
            intPartID = frm.grdListe.Item(frm.grdListe.CurrentRowIndex, 0)
            txtPart_n.Text = frm.grdListe.Item(frm.grdListe.CurrentRowIndex, 1)
            txtItemDesc.Text = frm.grdListe.Item(frm.grdListe.CurrentRowIndex, 2)
        End If
        ' The dialog is disposed whether or not a part was chosen.
        frm.Dispose()
    End Sub

    Private Sub frmMaschineContractConf_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo is filled before FillForm runs, so its list is in place when the record's
        ' values are loaded.
        FillCbos()
        If intID Then
            Dim strSQL As String _
                = "SELECT T_Machine_ContractConf.*,Part_n, ItemDesc " _
                    & "FROM T_Machine_ContractConf inner join T_Part on T_Machine_ContractConf.Part_ID=T_Part.ID where T_Machine_ContractConf.ID = " & intID
            FillForm(strSQL, Me)
            ' The stored ids are read back so that a save without picking a new part keeps the
            ' same part and machine.
            intPartID = basDataAccess.GetWert("select Part_ID from T_Machine_ContractConf where ID = " & intID)
            intMachID = basDataAccess.GetWert("select Mach_ID from T_Machine_ContractConf where ID = " & intID)
        End If

    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        If SaveData() Then
            Me.DialogResult = DialogResult.OK
            Try
                ' Any exception from the refresh, including one when frmListe was never set, is
                ' ignored, so a save that succeeded still counts.
                Me.frmListe.FillContractConfig()
            Catch ex As Exception

            End Try

        End If
    End Sub

    Private Sub txtPart_n_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPart_n.DoubleClick
        Dim frm As New frmPart
        frm.MdiParent = Me.MdiParent
        ' Single quotes in the part number are doubled to keep the SQL string literal intact.
        frm.intID = basDataAccess.GetWert("Select ID from T_Part where Part_n = '" & Replace(txtPart_n.Text, "'", "''") & "'")
        frm.Show()

    End Sub
End Class
